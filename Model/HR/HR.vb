Namespace Model.HR

    ''' <summary>
    ''' Every class here is a plain data contract. Only members marked DataMember are serialized,
    ''' each under its own property name. With no Order given, the serializer writes them
    ''' alphabetically, so reordering these lines leaves the wire format unchanged. Renaming a
    ''' property, or renaming or moving a class, changes the names the other end must match. Members
    ''' missing from a payload keep their type's default: 0, False, Nothing or Date.MinValue.
    ''' </summary>
    <DataContract>
    Public Class PunchMigration
        ''' <summary>
        ''' LastPunch and MigratedOn are plain Date, so an unset one reads Date.MinValue rather than
        ''' Nothing. PunchCount starts at 0, and the class keeps no link between the count and
        ''' either date.
        ''' </summary>
        <DataMember> Public Property LastPunch As Date
        <DataMember> Public Property MigratedOn As Date
        <DataMember> Public Property PunchCount As Integer
    End Class

    ''' <summary>
    ''' Candidate holds personal data, interview results and offer terms in one flat record. Its
    ''' only tie to an Employee is the EmployeeId integer, which stays 0 until something assigns it.
    ''' </summary>
    <DataContract>
    Public Class Candidate
        <DataMember> Public Property CandidateId As Integer
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CandidateName As String
        <DataMember> Public Property AltCandidateName As String
        <DataMember> Public Property TitleId As Integer
        <DataMember> Public Property GenderId As Integer
        <DataMember> Public Property NationalityId As Integer
        ''' <summary>
        ''' DOB, ScheduledOn, InterviewedOn, OfferDate and JoiningDate are non-nullable Date. "Not
        ''' set" can only show up as Date.MinValue, so code that prints, compares or sorts them has
        ''' to treat that value itself.
        ''' </summary>
        <DataMember> Public Property DOB As Date
        <DataMember> Public Property IdTypeId As Integer
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property MobileNo As String
        <DataMember> Public Property AltMobileNo As String
        <DataMember> Public Property Email As String
        <DataMember> Public Property Address As String
        <DataMember> Public Property HasCar As Boolean
        <DataMember> Public Property HasDrivingLicense As Boolean
        ''' <summary>
        ''' Tags and Skills are single strings rather than lists, so any splitting into separate
        ''' items happens outside this class.
        ''' </summary>
        <DataMember> Public Property Tags As String
        <DataMember> Public Property Skills As String
        <DataMember> Public Property Source As String
        <DataMember> Public Property ScheduledOn As Date
        <DataMember> Public Property InterviewedOn As Date
        <DataMember> Public Property InterviewedBy As String
        <DataMember> Public Property IsWorking As Boolean
        <DataMember> Public Property AppliedFor As String
        ''' <summary>
        ''' LastSalary, BasicSalary, Allowances, Bonus, AttSalary and AchSalary are Decimal, which
        ''' keeps amounts such as 0.1 exact. Mixing them into Double arithmetic brings binary
        ''' rounding back, so keep sums in Decimal.
        ''' </summary>
        <DataMember> Public Property LastSalary As Decimal
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property RateId As Integer
        <DataMember> Public Property Assessment As String
        <DataMember> Public Property BatchNo As String
        ''' <summary>
        ''' FileBoxNo is Integer here but String on Employee. Copying a candidate into an employee
        ''' needs a conversion such as CStr, and the reverse needs parsing that throws on
        ''' non-numeric text.
        ''' </summary>
        <DataMember> Public Property FileBoxNo As Integer
        <DataMember> Public Property JobPostId As Integer
        <DataMember> Public Property CountryId As Integer
        <DataMember> Public Property OfferCompanyId As Integer
        <DataMember> Public Property SignatoryId As Integer
        <DataMember> Public Property OfferPosition As String
        <DataMember> Public Property LanguageId As Integer
        <DataMember> Public Property OfferDate As Date
        <DataMember> Public Property JobOfferStatusId As Integer
        <DataMember> Public Property JoiningDate As Date
        <DataMember> Public Property BasicSalary As Decimal
        <DataMember> Public Property Allowances As Decimal
        <DataMember> Public Property Bonus As Decimal
        <DataMember> Public Property OfferValidity As Integer
        <DataMember> Public Property MedicalInsuranceId As Integer
        ''' <summary>
        ''' AnnualLeaveDays is Integer here and on Employee but Decimal on PolicyGeneral. Copying a
        ''' policy value through CInt rounds it half to even: 30.5 becomes 30, while 31.5 becomes
        ''' 32.
        ''' </summary>
        <DataMember> Public Property AnnualLeaveDays As Integer
        ''' <summary>
        ''' InheritAnnualLeaveDays and AnnualLeaveDays are stored side by side. The class applies
        ''' neither to the other, so both must be copied to keep the pair intact.
        ''' </summary>
        <DataMember> Public Property InheritAnnualLeaveDays As Boolean
        <DataMember> Public Property Note As String
        <DataMember> Public Property ContractTypeId As Integer
        <DataMember> Public Property ContractTemplateId As Integer
        <DataMember> Public Property ShiftId As Integer
        <DataMember> Public Property PolicyId As Integer
        <DataMember> Public Property OUId As Integer
        <DataMember> Public Property PositionId As Integer
        <DataMember> Public Property JobRoleId As Integer
        <DataMember> Public Property AttSalary As Decimal
        <DataMember> Public Property AchSalary As Decimal
        <DataMember> Public Property EmployeeId As Integer
        ''' <summary>
        ''' RecordInfo refers to another contract type. It is Nothing on a new instance and after
        ''' reading a payload that omits it, so code reaching into its members needs a Nothing check
        ''' first.
        ''' </summary>
        <DataMember> Public Property RecordInfo As Common.RecordInfo
    End Class

    ''' <summary>
    ''' PRSalesInsurance groups two child lists under one WKMonth and WKYear pair. Neither list has
    ''' an initializer, so each stays Nothing until code assigns it or a payload supplies it.
    ''' </summary>
    <DataContract>
    Public Class PRSalesInsurance
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property IsPosted As Boolean
        <DataMember> Public Property Note As String
        <DataMember> Public Property PostDate As Date
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        ''' <summary>
        ''' SalesIncentives holds PRSalesIncentive objects, each of which restores its own missing
        ''' item list after deserialization. That repair lives only in PRSalesIncentive and does not
        ''' reach this outer list.
        ''' </summary>
        <DataMember> Public Property SalesIncentives As List(Of PRSalesIncentive)
        <DataMember> Public Property SalesInsuranceId As Integer
        <DataMember> Public Property SalesInsuranceItems As List(Of PRSalesInsuranceItem)
        ''' <summary>
        ''' WKMonth and WKYear are separate Integers with no range checks. Building a Date from them
        ''' with New Date(WKYear, WKMonth, 1) throws ArgumentOutOfRangeException for a month outside
        ''' 1 to 12, such as 0 or 13.
        ''' </summary>
        <DataMember> Public Property WKMonth As Integer
        <DataMember> Public Property WKYear As Integer
    End Class

    ''' <summary>
    ''' AdditionDeduction carries ids (EmployeeId, ADTypeId, PDTypeId, RefId) together with display
    ''' text (EmployeeName, OUName, PositionName, TransTypeName). A list of them can be shown
    ''' without further lookups, but the names are plain string copies and do not follow later
    ''' changes to the records they describe.
    ''' </summary>
    <DataContract>
    Public Class AdditionDeduction
        <DataMember> Public Property ADTypeId As Integer
        <DataMember> Public Property Amount As Decimal
        <DataMember> Public Property Description As String
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property IssueDate As Date
        ''' <summary>
        ''' RefId and RefName form a pair, but the class never checks that the name belongs to the
        ''' id, so both must be set together.
        ''' </summary>
        <DataMember> Public Property RefId As Integer
        <DataMember> Public Property RefName As String
        <DataMember> Public Property EmployeeName As String
        <DataMember> Public Property EmployeeNo As String
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property MobileNo As String
        <DataMember> Public Property OUName As String
        <DataMember> Public Property PDTypeId As Integer
        <DataMember> Public Property PositionName As String
        <DataMember> Public Property TransTypeName As String
        ''' <summary>
        ''' AdditionDeductionId is declared last, but its position on the wire follows the
        ''' alphabetical rule, not its place in this list.
        ''' </summary>
        <DataMember> Public Property AdditionDeductionId As Integer
    End Class

    ''' <summary>
    ''' PRCalDayTemp has the same members as PRCalDay except HasTarget and TarQuantity. Copying a
    ''' PRCalDay into it drops those two values, and copying back leaves them False and 0.
    ''' </summary>
    <DataContract>
    Public Class PRCalDayTemp
        <DataMember> Public Property AttStatusId As Integer
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property EmployeeName As String
        ''' <summary>
        ''' HasAttendance and AttStatusId are independent members. Nothing in the class keeps them
        ''' consistent, so code that changes one decides whether the other must change too.
        ''' </summary>
        <DataMember> Public Property HasAttendance As Boolean
        ''' <summary>
        ''' HasChanged is an ordinary serialized Boolean. The auto-property setters never touch it,
        ''' so whoever edits a row has to set it as well, or the edit looks unchanged to anything
        ''' that reads the flag.
        ''' </summary>
        <DataMember> Public Property HasChanged As Boolean
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property JobRoleGroup As String
        <DataMember> Public Property JobRoleId As Integer
        <DataMember> Public Property JobRoleName As String
        <DataMember> Public Property ProjectId As Integer
        ''' <summary>
        ''' WKDate and WKDayNum are stored separately. Moving WKDate does not update WKDayNum, so
        ''' both have to be assigned together.
        ''' </summary>
        <DataMember> Public Property WKDate As Date
        <DataMember> Public Property WKDayNum As Integer
    End Class

    <DataContract>
    Public Class PRCalDay
        <DataMember> Public Property AttStatusId As Integer
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property EmployeeName As String
        <DataMember> Public Property HasAttendance As Boolean
        <DataMember> Public Property HasChanged As Boolean
        <DataMember> Public Property HasTarget As Boolean
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property JobRoleGroup As String
        <DataMember> Public Property JobRoleId As Integer
        <DataMember> Public Property JobRoleName As String
        <DataMember> Public Property ProjectId As Integer
        ''' <summary>
        ''' TarQuantity and HasTarget are separate members. A quantity of 0 with HasTarget True and
        ''' any quantity with HasTarget False are all representable, and the class gives no rule
        ''' between them.
        ''' </summary>
        <DataMember> Public Property TarQuantity As Decimal
        <DataMember> Public Property WKDate As Date
        <DataMember> Public Property WKDayNum As Integer
    End Class

    ''' <summary>
    ''' PRCalMonth has no employee, project or job role id, only IdNumber and names. Matching a row
    ''' back to other records must go through those strings, which are case- and
    ''' whitespace-sensitive under ordinary string comparison.
    ''' </summary>
    <DataContract>
    Public Class PRCalMonth
        ''' <summary>
        ''' AchQuantity is Decimal, so fractional quantities such as 2.5 are kept exactly.
        ''' </summary>
        <DataMember> Public Property AchQuantity As Decimal
        <DataMember> Public Property HasChanged As Boolean
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property EmployeeName As String
        <DataMember> Public Property JobRoleGroup As String
        <DataMember> Public Property JobRoleName As String
    End Class

    ''' <summary>
    ''' Employee is the full record: identity, family, address, contract, leave, insurance and
    ''' payroll settings, plus seven child lists. None of the lists has an initializer, so each is
    ''' Nothing until code assigns it or a payload supplies it, and any loop over one needs a
    ''' Nothing check.
    ''' </summary>
    <DataContract>
    Public Class Employee
        <DataMember> Public Property AccountId As Integer
        <DataMember> Public Property ActivateDailyContract As Boolean
        <DataMember> Public Property AddressLine1 As String
        <DataMember> Public Property AddressLine2 As String
        <DataMember> Public Property AddressTypeId As Integer
        ''' <summary>
        ''' FirstName to FifthName and the Alt set are separate strings. EmployeeName is a further
        ''' member that this class does not build from them, so changing a name part leaves
        ''' EmployeeName as it was.
        ''' </summary>
        <DataMember> Public Property AltFifthName As String
        <DataMember> Public Property AltFirstName As String
        <DataMember> Public Property AltFourthName As String
        <DataMember> Public Property AltMobileNo As String
        <DataMember> Public Property AltResidencyJobTitle As String
        <DataMember> Public Property AltSecondName As String
        <DataMember> Public Property AltThirdName As String
        <DataMember> Public Property AnnualLeaveDays As Integer
        <DataMember> Public Property AreaId As Integer
        ''' <summary>
        ''' BankIBAN sits here and on each EmployeeBankAccount in BankAccounts. The class does not
        ''' keep the single value and the list in step.
        ''' </summary>
        <DataMember> Public Property BankIBAN As String
        <DataMember> Public Property BankId As Integer
        <DataMember> Public Property BlockNo As String
        <DataMember> Public Property BloodTypeId As Integer
        <DataMember> Public Property Building As String
        <DataMember> Public Property CCProjectId As Integer
        <DataMember> Public Property CCTypeId As Integer
        ''' <summary>
        ''' ChildrenInFamily and ChildrenOnCharge are stored counts, not derived from
        ''' Children.Count, so they can differ from the list's length.
        ''' </summary>
        <DataMember> Public Property Children As List(Of EmployeeChild)
        <DataMember> Public Property ChildrenInFamily As Integer
        <DataMember> Public Property ChildrenOnCharge As Integer
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CompanyLicenseId As Integer
        <DataMember> Public Property ContractIsSigned As Boolean
        <DataMember> Public Property Contracts As List(Of EmployeeContract)
        <DataMember> Public Property ContractTemplateId As Integer
        <DataMember> Public Property ContractTypeId As Integer
        <DataMember> Public Property Custodies As List(Of EmployeeCustody)
        ''' <summary>
        ''' Every plain Date here (DOB, DateOfMarriage, EmploymentDate, JoiningDate, IdExpiryDate,
        ''' the passport, residency, sponsorship, spouse and NSS dates) reads Date.MinValue when
        ''' unset. Assigning Nothing to a non-nullable Date in VB also yields Date.MinValue rather
        ''' than an error.
        ''' </summary>
        <DataMember> Public Property DateOfMarriage As Date
        <DataMember> Public Property DOB As Date
        <DataMember> Public Property EducationLevelId As Integer
        <DataMember> Public Property ElectronicAddress As String
        <DataMember> Public Property Email As String
        <DataMember> Public Property EmployeeHolds As List(Of EmployeeHold)
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property EmployeeName As String
        <DataMember> Public Property EmployeeNo As String
        <DataMember> Public Property EmploymentDate As Date
        <DataMember> Public Property FifthName As String
        ''' <summary>
        ''' FileBoxNo is a String here but an Integer on Candidate, so values moving between the two
        ''' types need conversion.
        ''' </summary>
        <DataMember> Public Property FileBoxNo As String
        <DataMember> Public Property FirstName As String
        <DataMember> Public Property Flat As String
        <DataMember> Public Property Floor As String
        <DataMember> Public Property FourthName As String
        <DataMember> Public Property GenderId As Integer
        <DataMember> Public Property GovernateId As Integer
        <DataMember> Public Property HasPayroll As Boolean
        <DataMember> Public Property HoldReason As String
        <DataMember> Public Property IdExpiryDate As Date
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property IdTypeId As Integer
        <DataMember> Public Property IndemnityProvision As Decimal
        ''' <summary>
        ''' Each Inherit flag sits next to value members: AnnualLeaveDays,
        ''' MaxAllowedNegativeLeaveBalance, MaxAllowedVacationAccum, and the NSS percentages and
        ''' salary. The class stores both sides and applies neither.
        ''' </summary>
        <DataMember> Public Property InheritAnnualLeaveDays As Boolean
        <DataMember> Public Property InheritMaxAllowedNegativeLeaveBalance As Boolean
        <DataMember> Public Property InheritMaxAllowedVacationAccum As Boolean
        <DataMember> Public Property InheritNSSValues As Boolean
        <DataMember> Public Property IsAttendanceFree As Boolean
        <DataMember> Public Property IsBankClearanceNeeded As Boolean
        <DataMember> Public Property IsEmailVerified As Boolean
        <DataMember> Public Property IsHold As Boolean
        <DataMember> Public Property IsMGRP As Boolean
        <DataMember> Public Property IsNonWorking As Boolean
        <DataMember> Public Property IsNSS As Boolean
        <DataMember> Public Property IsRotatingShift As Boolean
        <DataMember> Public Property IsSecured As Boolean
        <DataMember> Public Property IsSponsored As Boolean
        <DataMember> Public Property IsTempSponsored As Boolean
        <DataMember> Public Property Jaddah As String
        <DataMember> Public Property JoiningDate As Date
        <DataMember> Public Property LeaveRequestWFProcessId As Integer
        <DataMember> Public Property LeavesProvision As Decimal
        <DataMember> Public Property LifeInsuranceSalary As Decimal
        <DataMember> Public Property MaritalStatusId As Integer
        ''' <summary>
        ''' MaxAllowedNegativeLeaveBalance is Decimal here but Integer on PolicyGeneral. Copying
        ''' from the policy widens without loss, but copying back through CInt rounds half to even:
        ''' 2.5 becomes 2 and 3.5 becomes 4.
        ''' </summary>
        <DataMember> Public Property MaxAllowedNegativeLeaveBalance As Decimal
        <DataMember> Public Property MaxAllowedVacationAccum As Decimal
        <DataMember> Public Property MedicalInsuranceCoverageId As Integer
        <DataMember> Public Property MedicalInsuranceTypeId As Integer
        <DataMember> Public Property MGRPAllowances As List(Of MGRPAllowance)
        <DataMember> Public Property MobileNo As String
        <DataMember> Public Property NationalityId As Integer
        <DataMember> Public Property Note As String
        <DataMember> Public Property NSSCompanyPerc As Decimal
        <DataMember> Public Property NSSEmployeePerc As Decimal
        <DataMember> Public Property NSSSalary As Decimal
        <DataMember> Public Property NSSStartDate As Date
        <DataMember> Public Property OpeningGrossBasicSalary As Decimal
        <DataMember> Public Property OpeningLeaveBalance As Decimal
        <DataMember> Public Property OUId As Integer
        <DataMember> Public Property PaidLeaveDays As Integer
        <DataMember> Public Property PaidSickLeaves As Decimal
        <DataMember> Public Property PassportExpiryDate As Date
        <DataMember> Public Property PassportIssueDate As Date
        <DataMember> Public Property PassportNo As String
        <DataMember> Public Property PassportRequired As Boolean
        <DataMember> Public Property PassportTypeId As Integer
        ''' <summary>
        ''' Photo holds the entire image as bytes. Every serialized Employee carries it, so a list
        ''' of employees grows by the size of each photo; it is Nothing when none is set.
        ''' </summary>
        <DataMember> Public Property Photo As Byte()
        <DataMember> Public Property POB As String
        <DataMember> Public Property PolicyId As Integer
        <DataMember> Public Property PositionId As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property ReligionId As Integer
        ''' <summary>
        ''' ReportingTo is a bare Integer with 0 as its default. The class holds no object reference
        ''' for it, so the referenced record has to be looked up separately.
        ''' </summary>
        <DataMember> Public Property ReportingTo As Integer
        <DataMember> Public Property ResidencyEntranceDate As Date
        <DataMember> Public Property ResidencyJobTitle As String
        <DataMember> Public Property ResidencyNo As String
        <DataMember> Public Property SecondName As String
        <DataMember> Public Property SendPayslip As Boolean
        <DataMember> Public Property ShiftId As Integer
        <DataMember> Public Property ShortLeaveRequestWFProcessId As Integer
        <DataMember> Public Property SickLeaveRequestWFProcessId As Integer
        <DataMember> Public Property SponsoredFrom As Date
        <DataMember> Public Property SponsoredTo As Date
        <DataMember> Public Property SpouseDOB As Date
        <DataMember> Public Property SpouseFirstName As String
        <DataMember> Public Property SpouseIdNumber As String
        <DataMember> Public Property SpouseIdTypeId As Integer
        <DataMember> Public Property SpouseIsWork As Boolean
        <DataMember> Public Property SpouseLastName As String
        <DataMember> Public Property SpouseMedicalInsuranceCoverageId As Integer
        <DataMember> Public Property SpouseMiddleName As String
        <DataMember> Public Property SpouseNationalityId As Integer
        <DataMember> Public Property Street As String
        <DataMember> Public Property Tag As String
        <DataMember> Public Property TempSponsoredTo As Date
        <DataMember> Public Property ThirdName As String
        <DataMember> Public Property TitleId As Integer
        <DataMember> Public Property UnPaidLeaveDays As Integer
        <DataMember> Public Property UserId As Integer
        <DataMember> Public Property WithIndemnity As Boolean
        <DataMember> Public Property WithLeaves As Boolean
        <DataMember> Public Property WithLifeInsurance As Boolean
        <DataMember> Public Property WorkPermitSalary As Decimal
        <DataMember> Public Property BankAccounts As List(Of EmployeeBankAccount)
        <DataMember> Public Property History As List(Of EmployeeHistory)
        <DataMember> Public Property OUName As String
        ''' <summary>
        ''' NetSalary is a stored value. Nothing in this class recomputes it from Contracts or any
        ''' other member.
        ''' </summary>
        <DataMember> Public Property NetSalary As Decimal
    End Class

    ''' <summary>
    ''' Attendance holds a WKDate with up to two check-in/check-out pairs, each with its own status
    ''' and minute counters. It also carries punch members (PunchId, PunchTime, ReaderName,
    ''' CreatedOn, Distance), whose names match those on Punch, so values can be copied member by
    ''' member.
    ''' </summary>
    <DataContract>
    Public Class Attendance
        ''' <summary>
        ''' Has2Shifts is stored, not computed from whether CheckIn2 or CheckOut2 holds a value, so
        ''' the flag and the second pair can disagree.
        ''' </summary>
        <DataMember> Public Property Has2Shifts As Boolean
        <DataMember> Public Property AttendanceId As Integer
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property EmployeeNo As String
        <DataMember> Public Property EmployeeName As String
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property OUName As String
        <DataMember> Public Property PositionName As String
        <DataMember> Public Property WKDate As Date
        <DataMember> Public Property ShiftId As Integer
        <DataMember> Public Property ShiftDayTypeId As Integer
        <DataMember> Public Property ShiftDayTypeCode As String
        <DataMember> Public Property LeaveStatusId As Integer
        ''' <summary>
        ''' The four check times are Date?, so a missing time is Nothing rather than Date.MinValue.
        ''' Test HasValue before reading Value, which throws InvalidOperationException when empty.
        ''' </summary>
        <DataMember> Public Property CheckIn1 As Date?
        <DataMember> Public Property CheckOut1 As Date?
        <DataMember> Public Property CheckIn2 As Date?
        <DataMember> Public Property CheckOut2 As Date?
        ''' <summary>
        ''' The status and minute members are plain Integers that default to 0. A row that was never
        ''' evaluated looks the same as one with zero late or extra minutes.
        ''' </summary>
        <DataMember> Public Property CheckIn1Status As Integer
        <DataMember> Public Property CheckOut1Status As Integer
        <DataMember> Public Property CheckIn2Status As Integer
        <DataMember> Public Property CheckOut2Status As Integer
        <DataMember> Public Property CheckIn1LateMin As Integer
        <DataMember> Public Property CheckIn1ExtraMin As Integer
        <DataMember> Public Property CheckOut1EarlyMin As Integer
        <DataMember> Public Property CheckOut1ExtraMin As Integer
        <DataMember> Public Property CheckIn2LateMin As Integer
        <DataMember> Public Property CheckIn2ExtraMin As Integer
        <DataMember> Public Property CheckOut2EarlyMin As Integer
        <DataMember> Public Property CheckOut2ExtraMin As Integer
        ''' <summary>
        ''' Overall, OverallHours and OverallDays are three independent members. The class derives
        ''' none of them from the others or from the minute counters.
        ''' </summary>
        <DataMember> Public Property Overall As Integer
        <DataMember> Public Property OverallHours As Decimal
        <DataMember> Public Property OverallDays As Decimal
        <DataMember> Public Property PunchId As Integer
        <DataMember> Public Property PunchTime As Date
        <DataMember> Public Property ReaderName As String
        <DataMember> Public Property CreatedOn As Date
        <DataMember> Public Property Note As String
        <DataMember> Public Property Distance As Decimal
        <DataMember> Public Property IsEPunch As Boolean
        <DataMember> Public Property RecordInfo As Common.RecordInfo
    End Class

    ''' <summary>
    ''' AttendanceStatus carries two separate Integer ids, Id and StatusId. Nothing in this type
    ''' says which one AttStatusId on PRCalDay or LeaveStatusId on Attendance and Leave refers to.
    ''' </summary>
    <DataContract>
    Public Class AttendanceStatus
        ''' <summary>
        ''' AttendanceValue and ProjectsAttendanceValue are Decimal, so fractional values such as
        ''' 0.5 are held exactly.
        ''' </summary>
        <DataMember> Public Property AttendanceValue As Decimal
        ''' <summary>
        ''' BackColor and ForeColor are plain strings, so turning them into colours happens outside
        ''' this class, and a malformed value is only caught there.
        ''' </summary>
        <DataMember> Public Property BackColor As String
        <DataMember> Public Property ForeColor As String
        <DataMember> Public Property HasTransportation As Boolean
        <DataMember> Public Property Id As Integer
        <DataMember> Public Property ImageIndex As Integer
        <DataMember> Public Property IsNonWorkingDay As Boolean
        <DataMember> Public Property IsUnPaidLeaveDay As Boolean
        <DataMember> Public Property ProjectsAttendanceValue As Decimal
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property RequireEvidence As Boolean
        <DataMember> Public Property SortNo As Integer
        <DataMember> Public Property StatusCode As String
        <DataMember> Public Property StatusGroupId As Integer
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property StatusName As String
    End Class

    ''' <summary>
    ''' CompanyLicense holds licence, address and signatory details. LetterHeadImage and Logo carry
    ''' complete images, so each serialized licence includes their bytes, and either is Nothing when
    ''' absent.
    ''' </summary>
    <DataContract>
    Public Class CompanyLicense
        <DataMember> Public Property ActivityName As String
        <DataMember> Public Property AltActivityName As String
        <DataMember> Public Property AltCompanyName As String
        <DataMember> Public Property AltSignatoryName As String
        <DataMember> Public Property AreaId As Integer
        <DataMember> Public Property BlockNo As String
        <DataMember> Public Property Building As String
        <DataMember> Public Property CivilIdNo As String
        <DataMember> Public Property CommercialName As String
        <DataMember> Public Property CommercialRegNo As String
        <DataMember> Public Property CompanyFileNo As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CompanyName As String
        <DataMember> Public Property DominatesCompanyLH As Boolean
        <DataMember> Public Property ElectronicAddress As String
        <DataMember> Public Property ExpiryDate As Date
        <DataMember> Public Property FloorNo As String
        <DataMember> Public Property GovernateId As Integer
        <DataMember> Public Property IssueDate As Date
        <DataMember> Public Property Jaddah As String
        <DataMember> Public Property LetterHeadImage As Byte()
        <DataMember> Public Property LicenseFileNo As String
        <DataMember> Public Property LicenseId As Integer
        <DataMember> Public Property LicenseNo As String
        <DataMember> Public Property Logo As Byte()
        <DataMember> Public Property MailCode As String
        <DataMember> Public Property OfficeNo As String
        <DataMember> Public Property PhoneNo As String
        <DataMember> Public Property PlotNo As String
        <DataMember> Public Property POBoxNo As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SignatoryCivilIdNo As String
        <DataMember> Public Property SignatoryName As String
        <DataMember> Public Property SignatoryNationalityId As Integer
        <DataMember> Public Property SocialSecurityNo As String
        <DataMember> Public Property Street As String
        <DataMember> Public Property UnifiedNo As String
        <DataMember> Public Property DocNo As String
        <DataMember> Public Property DocTypeId As Integer
    End Class

    ''' <summary>
    ''' ContractTypeIds is a single String, unlike Holiday.ProjectIds, which is a List(Of Integer).
    ''' Its format is set by whatever writes it, and this class does not parse or check it.
    ''' </summary>
    <DataContract>
    Public Class ContractTemplate
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property ContractTypeIds As String
        <DataMember> Public Property FileName As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property TemplateId As Integer
        <DataMember> Public Property TemplateName As String
    End Class

    ''' <summary>
    ''' EmployeeBankAccount has neither an id nor an EmployeeId, so a row is tied to an employee
    ''' only by the Employee.BankAccounts list that holds it.
    ''' </summary>
    <DataContract>
    Public Class EmployeeBankAccount
        <DataMember> Public Property BankIBAN As String
        <DataMember> Public Property BankName As String
        <DataMember> Public Property ModifiedAt As Date
        <DataMember> Public Property ModifiedByName As String
        <DataMember> Public Property Note As String
    End Class

    ''' <summary>
    ''' EmployeeCustody has no EmployeeId either; its owner is the Employee.Custodies list that
    ''' holds it.
    ''' </summary>
    <DataContract>
    Public Class EmployeeCustody
        <DataMember> Public Property CustodyTypeId As Integer
        <DataMember> Public Property CustodyName As String
        <DataMember> Public Property Quantity As Decimal
        <DataMember> Public Property SerialNo As String
        <DataMember> Public Property Description As String
        <DataMember> Public Property FromDate As Date
        ''' <summary>
        ''' ToDate is nullable while FromDate is not, so an entry without an end date has ToDate
        ''' Nothing. FromDate has no such state and reads Date.MinValue when unset.
        ''' </summary>
        <DataMember> Public Property ToDate As Date?
        ''' <summary>
        ''' IsDeleted travels with the row. Flagged rows stay in the list until code removes them,
        ''' so readers of Custodies must filter on the flag themselves.
        ''' </summary>
        <DataMember> Public Property IsDeleted As Boolean
    End Class

    ''' <summary>
    ''' EmployeeHistory rows have no id or EmployeeId and belong to Employee.History. ToDate is
    ''' nullable, FromDate is not.
    ''' </summary>
    <DataContract>
    Public Class EmployeeHistory
        <DataMember> Public Property FromDate As Date
        <DataMember> Public Property ToDate As Date?
        ''' <summary>
        ''' EffectiveMonth is a full Date, so two values in the same month compare unequal unless
        ''' both are set to the same day.
        ''' </summary>
        <DataMember> Public Property EffectiveMonth As Date
        <DataMember> Public Property PositionName As String
        <DataMember> Public Property Note As String
        <DataMember> Public Property BasicSalary As Decimal
        <DataMember> Public Property Allowances As Decimal
        ''' <summary>
        ''' NetSalary is stored alongside BasicSalary and Allowances. The class does not compute it
        ''' from them.
        ''' </summary>
        <DataMember> Public Property NetSalary As Decimal
        <DataMember> Public Property ModifiedByName As String
    End Class

    ''' <summary>
    ''' EmployeeMini repeats a subset of Employee members and adds many payroll and settlement
    ''' figures. Several types differ from their counterparts elsewhere: JoiningDate is Date? here
    ''' but Date on Employee, and LeaveBalanceDays is Integer here but Decimal on HRSettlement.
    ''' </summary>
    <DataContract>
    Public Class EmployeeMini
        <DataMember> Public Property BankIBAN As String
        <DataMember> Public Property BasicSalary As Decimal
        <DataMember> Public Property ContractTypeId As Integer
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property EmployeeName As String
        ''' <summary>
        ''' EndDate and JoiningDate are nullable. Copying Employee.JoiningDate in works directly,
        ''' but copying back needs a HasValue check or GetValueOrDefault, because Value throws when
        ''' it is Nothing.
        ''' </summary>
        <DataMember> Public Property EndDate As Date?
        <DataMember> Public Property GrossBasicSalary As Decimal
        <DataMember> Public Property IsDischarged As Boolean
        <DataMember> Public Property IsHold As Boolean
        <DataMember> Public Property IsSponsored As Boolean
        <DataMember> Public Property JobRoleName As String
        <DataMember> Public Property JoiningDate As Date?
        <DataMember> Public Property LegalNetSalary As Decimal
        <DataMember> Public Property MaxMonthlyDeductionApplied As Boolean
        <DataMember> Public Property NetSalary As Decimal
        <DataMember> Public Property PrimaryJobRoleId As Integer
        ''' <summary>
        ''' RowNum is a plain Integer that this class never assigns, so it reads 0 until code sets
        ''' it.
        ''' </summary>
        <DataMember> Public Property RowNum As Integer
        ''' <summary>
        ''' SalesIncentiveItems has no initializer, unlike the list on PRSalesIncentive, so here it
        ''' stays Nothing until assigned.
        ''' </summary>
        <DataMember> Public Property SalesIncentiveItems As List(Of PRSalesIncentiveItem)
        <DataMember> Public Property BankCode As String
        <DataMember> Public Property CalendarDays As Integer
        <DataMember> Public Property CostCenterName As String
        <DataMember> Public Property CurrencyCode As String
        <DataMember> Public Property EmployeeNo As String
        <DataMember> Public Property FullIndemnity As Decimal
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property IndemnityDays As Integer
        ''' <summary>
        ''' LastWorkingDate is a plain Date while EndDate is nullable, so an unset LastWorkingDate
        ''' reads Date.MinValue instead of Nothing.
        ''' </summary>
        <DataMember> Public Property LastWorkingDate As Date
        ''' <summary>
        ''' LeaveBalanceDays is Integer here but Decimal on HRSettlement. Moving a balance of 12.5
        ''' across through CInt gives 12, by round-half-to-even.
        ''' </summary>
        <DataMember> Public Property LeaveBalanceDays As Integer
        <DataMember> Public Property LeaveBalanceSalary As Decimal
        <DataMember> Public Property LeaveDaysPaid As Decimal
        <DataMember> Public Property LeaveDaysTotal As Decimal
        <DataMember> Public Property LostBalance As Decimal
        <DataMember> Public Property OUName As String
        <DataMember> Public Property PaymentType As String
        <DataMember> Public Property PositionName As String
        <DataMember> Public Property ProjectName As String
        <DataMember> Public Property PureBasicSalary As Decimal
        <DataMember> Public Property PureDeductions As Decimal
        <DataMember> Public Property PureWorkPermitSalary As Decimal
        <DataMember> Public Property TransferCharges As Decimal
        <DataMember> Public Property UnPaidLeaveDays As Integer
        <DataMember> Public Property WorkPermitSalary As Decimal
    End Class

    <DataContract>
    Public Class Extension
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property ExtensionId As Integer
        <DataMember> Public Property ExtensionName As String
        <DataMember> Public Property ExtensionNo As String
        <DataMember> Public Property GroupName As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
    End Class

    ''' <summary>
    ''' FromDate and ToDate are plain Dates, and nothing checks that FromDate comes first.
    ''' ProjectIds has no initializer, so Nothing and an empty list are distinct states that this
    ''' class does not interpret.
    ''' </summary>
    <DataContract>
    Public Class Holiday
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property FromDate As Date
        <DataMember> Public Property HolidayId As Integer
        <DataMember> Public Property HolidayName As String
        <DataMember> Public Property ProjectIds As List(Of Integer)
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property ToDate As Date
    End Class

    ''' <summary>
    ''' SortNo and GroupSortNo are Decimal here but Integer on ViolationPenalty and
    ''' AttendanceStatus, so an entry can be placed between others, for example at 1.5 between 1 and
    ''' 2.
    ''' </summary>
    <DataContract>
    Public Class HRFormType
        <DataMember> Public Property AllowPortalRequest As Boolean
        <DataMember> Public Property AltTypeName As String
        <DataMember> Public Property GroupName As String
        <DataMember> Public Property GroupSortNo As Decimal
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property ReportName As String
        <DataMember> Public Property SortNo As Decimal
        <DataMember> Public Property TypeId As Integer
        <DataMember> Public Property TypeName As String
        <DataMember> Public Property WithLanguage As Boolean
        <DataMember> Public Property WithSalary As Boolean
    End Class

    ''' <summary>
    ''' PayrollMonth is a full Date here, while Payroll keeps WKMonth and WKYear as Integers.
    ''' Matching the two means building New Date(WKYear, WKMonth, 1) and comparing it with a
    ''' PayrollMonth set to the same day.
    ''' </summary>
    <DataContract>
    Public Class HRPayment
        <DataMember> Public Property Amount As Decimal
        <DataMember> Public Property CategoryId As Integer
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property EmployeeName As String
        <DataMember> Public Property HRPaymentId As Integer
        <DataMember> Public Property Note As String
        <DataMember> Public Property PaymentDate As Date
        <DataMember> Public Property PaymentMethodId As Integer
        <DataMember> Public Property PayrollMonth As Date
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property RefId As Integer
        <DataMember> Public Property RefName As String
        <DataMember> Public Property TypeId As Integer
    End Class

    ''' <summary>
    ''' HRSettlement stores many settlement figures side by side (full, net and final indemnity,
    ''' leaves, NetToPay, Paid, Refund). The class does no arithmetic, so every total keeps its last
    ''' assigned value after any input changes. All its dates are non-nullable.
    ''' </summary>
    <DataContract>
    Public Class HRSettlement
        <DataMember> Public Property ActualWorkingDays As Decimal
        <DataMember> Public Property CalendarDays As Integer
        <DataMember> Public Property CashedIndemnity As Decimal
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property DischargeDate As Date
        <DataMember> Public Property DischargeNote As String
        <DataMember> Public Property DischargeReasonId As Integer
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property EmployeeName As String
        <DataMember> Public Property FinalIndemnitySettlement As Decimal
        <DataMember> Public Property FinalLeavesSettlement As Decimal
        ''' <summary>
        ''' ForcedGrossIndemnitySalary and GrossIndemnitySalary are both stored. The class leaves it
        ''' to its users which one applies.
        ''' </summary>
        <DataMember> Public Property ForcedGrossIndemnitySalary As Decimal
        <DataMember> Public Property FullIndemnitySettlement As Decimal
        <DataMember> Public Property GrossIndemnitySalary As Decimal
        <DataMember> Public Property GrossLeavesSalary As Decimal
        <DataMember> Public Property IncludeIndemnitySettlement As Boolean
        <DataMember> Public Property IncludeLeavesSettlement As Boolean
        <DataMember> Public Property IndemnityDays As Decimal
        ''' <summary>
        ''' IsFullySettled is stored separately from Paid, Refund and NetToPay, and is not derived
        ''' from them.
        ''' </summary>
        <DataMember> Public Property IsFullySettled As Boolean
        <DataMember> Public Property IssueDate As Date
        <DataMember> Public Property JoiningDate As Date
        <DataMember> Public Property LastWorkingDate As Date
        <DataMember> Public Property LeaveBalanceDays As Decimal
        <DataMember> Public Property NetCalendarDays As Integer
        <DataMember> Public Property NetIndemnitySettlement As Decimal
        <DataMember> Public Property NetToPay As Decimal
        <DataMember> Public Property NoticeDate As Date
        <DataMember> Public Property Paid As Decimal
        <DataMember> Public Property PaidLeaveDays As Decimal
        <DataMember> Public Property PaymentMethodId As Integer
        <DataMember> Public Property BankId As Integer
        <DataMember> Public Property ChequeNo As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property Refund As Decimal
        <DataMember> Public Property SettlementDecisionId As Integer
        <DataMember> Public Property SettlementId As Integer
        ''' <summary>
        ''' SettlementItems has no initializer, so it is Nothing until code assigns it or a payload
        ''' supplies it.
        ''' </summary>
        <DataMember> Public Property SettlementItems As List(Of HRSettlementItem)
        ''' <summary>
        ''' SettlementWKMonth and HRSettlementItem.WKMonth are Dates, while Payroll and PayrollMonth
        ''' keep months as Integer pairs, so comparing across them needs a conversion.
        ''' </summary>
        <DataMember> Public Property SettlementWKMonth As Date
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property TotalLeaveDays As Decimal
        <DataMember> Public Property UnpaidLeaveDays As Integer
    End Class

    ''' <summary>
    ''' WorkingDays is a stored Integer. The class does not compute it from FromDate and ToDate.
    ''' </summary>
    <DataContract>
    Public Class HRSettlementItem
        <DataMember> Public Property Amount As Decimal
        <DataMember> Public Property EffectId As Integer
        <DataMember> Public Property FromDate As Date
        <DataMember> Public Property ToDate As Date
        <DataMember> Public Property TransTypeId As Integer
        <DataMember> Public Property TransTypeName As String
        <DataMember> Public Property WKMonth As Date
        <DataMember> Public Property WorkingDays As Integer
    End Class

    ''' <summary>
    ''' JobPostGUID is held as a String rather than a System.Guid. Turning it into a Guid with
    ''' Guid.Parse throws FormatException on malformed text, while Guid.TryParse returns False
    ''' instead.
    ''' </summary>
    <DataContract>
    Public Class JobPost
        <DataMember> Public Property AltJobPostDescription As String
        <DataMember> Public Property AltJobPostTitle As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property FromDate As Date
        <DataMember> Public Property IsActive As Boolean
        <DataMember> Public Property JobPostDescription As String
        <DataMember> Public Property JobPostGUID As String
        <DataMember> Public Property JobPostId As Integer
        <DataMember> Public Property JobPostTitle As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        ''' <summary>
        ''' IsActive is stored separately from FromDate and ToDate, so a post can be flagged active
        ''' outside its date range.
        ''' </summary>
        <DataMember> Public Property ToDate As Date
    End Class

    ''' <summary>
    ''' Leave combines the request, resume-duty data, day counts, balances and business-trip
    ''' amounts. LeavesInFuture and LeavesInPast are List(Of Leave), so a Leave can nest others.
    ''' With default settings the serializer writes each nested Leave as a full copy and throws if a
    ''' Leave can be reached from itself through these lists.
    ''' </summary>
    <DataContract>
    Public Class Leave
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property EmployeeName As String
        <DataMember> Public Property FromDate As Date
        <DataMember> Public Property LeaveId As Integer
        <DataMember> Public Property LeavesInFuture As List(Of Leave)
        <DataMember> Public Property LeavesInPast As List(Of Leave)
        <DataMember> Public Property ResumeDutyId As Integer
        <DataMember> Public Property SupposedResumeDate As Date
        <DataMember> Public Property ToDate As Date
        <DataMember> Public Property AffectedMonth As Integer
        <DataMember> Public Property ContractTypeId As Integer
        <DataMember> Public Property EmployeeNo As String
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property IsHold As Boolean
        <DataMember> Public Property IsOutOfCountry As Boolean
        ''' <summary>
        ''' LeaveCalendarDays, LeaveTotalDays, Weekends, RestDays, Holidays, PaidDays and UnPaidDays
        ''' are stored Integers. The class computes none of them from FromDate and ToDate.
        ''' </summary>
        <DataMember> Public Property LeaveCalendarDays As Integer
        <DataMember> Public Property LeaveTotalDays As Integer
        ''' <summary>
        ''' LeaveTypeName is a copy kept beside LeaveTypeId and does not follow later changes to the
        ''' type it names.
        ''' </summary>
        <DataMember> Public Property LeaveTypeId As Integer
        <DataMember> Public Property LeaveTypeName As String
        <DataMember> Public Property OUName As String
        <DataMember> Public Property ResumeDutyStatusId As Integer
        <DataMember> Public Property ResumeNote As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property LeaveStatusId As Integer
        <DataMember> Public Property IssueDate As Date
        <DataMember> Public Property ReliefEmployeeId As Integer
        <DataMember> Public Property ContactInfo As String
        <DataMember> Public Property Note As String
        <DataMember> Public Property IsPaid As Boolean
        <DataMember> Public Property IsExtension As Boolean
        <DataMember> Public Property ExtensionToLeaveId As Integer
        <DataMember> Public Property IncludePrevWorkingDays As Boolean
        <DataMember> Public Property IsResumed As Boolean
        <DataMember> Public Property PayASAP As Boolean
        <DataMember> Public Property IsUnPaidLeave As Boolean
        <DataMember> Public Property ADMethodId As Integer
        <DataMember> Public Property TotalAmount As Decimal
        <DataMember> Public Property Weekends As Integer
        <DataMember> Public Property RestDays As Integer
        <DataMember> Public Property Holidays As Integer
        <DataMember> Public Property PaidDays As Integer
        <DataMember> Public Property UnPaidDays As Integer
        ''' <summary>
        ''' Balance, LostBalance, NetBalance and NewBalance are independent Decimals. The class does
        ''' not derive any one of them from the others.
        ''' </summary>
        <DataMember> Public Property Balance As Decimal
        <DataMember> Public Property LostBalance As Decimal
        <DataMember> Public Property NetBalance As Decimal
        <DataMember> Public Property NewBalance As Decimal
        <DataMember> Public Property ToCity As String
        <DataMember> Public Property BTLeaveDays As Decimal
        <DataMember> Public Property BTPerDiem As Decimal
        <DataMember> Public Property BTTotalPerDiem As Decimal
        <DataMember> Public Property BTTicket As Decimal
        <DataMember> Public Property BTHotel As Decimal
        <DataMember> Public Property BTVISA As Decimal
        <DataMember> Public Property BTAdvancedPayment As Decimal
        ''' <summary>
        ''' TotalExpenses, BTTotalPerDiem and BTDue are stored beside the amounts they sit with.
        ''' Setting BTTicket or BTHotel leaves them unchanged.
        ''' </summary>
        <DataMember> Public Property TotalExpenses As Decimal
        <DataMember> Public Property BTDue As Decimal
        ''' <summary>
        ''' LeaveDays and ConflictDays are both List(Of LeaveDay) with no initializer, so each is
        ''' Nothing until assigned.
        ''' </summary>
        <DataMember> Public Property LeaveDays As List(Of LeaveDay)
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property ConflictDays As List(Of LeaveDay)
    End Class

    ''' <summary>
    ''' LeaveDay is a single WKDate with its StatusId and flags. The same type fills both
    ''' Leave.LeaveDays and Leave.ConflictDays.
    ''' </summary>
    <DataContract>
    Public Class LeaveDay
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property WKDate As Date
        <DataMember> Public Property RBLeaveType As String
        <DataMember> Public Property IsNonWorkingDay As Boolean
    End Class

    ''' <summary>
    ''' FromDate and ToDate are plain Dates, and the class does not check their order.
    ''' </summary>
    <DataContract>
    Public Class LeavePlan
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property EmployeeName As String
        <DataMember> Public Property FromDate As Date
        <DataMember> Public Property LeavePlanId As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property ToDate As Date
    End Class

    ''' <summary>
    ''' MGRPAllowance has a CompanyId but no EmployeeId. On an employee it is reached through
    ''' Employee.MGRPAllowances.
    ''' </summary>
    <DataContract>
    Public Class MGRPAllowance
        <DataMember> Public Property AllowanceId As Integer
        <DataMember> Public Property AllowanceName As String
        <DataMember> Public Property Amount As Decimal
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property Reference As String
    End Class

    ''' <summary>
    ''' OrgChart carries each Photo as full bytes, so a whole chart includes every image.
    ''' ReportingTo is a bare Integer, just as on Employee.
    ''' </summary>
    <DataContract>
    Public Class OrgChart
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property EmployeeName As String
        <DataMember> Public Property Photo As Byte()
        <DataMember> Public Property PositionName As String
        <DataMember> Public Property ReportingTo As Integer
        <DataMember> Public Property UserId As Integer
    End Class

    ''' <summary>
    ''' Payroll keeps the month as WKMonth and WKYear Integers, and its two breakdown lists,
    ''' PayrollItems and PayrollProjects, have no initializers. Totals such as TotalEarning,
    ''' TotalDeduction, Earning, Deduction, Balance and NetSalary are stored, so they keep their old
    ''' values after items change until code reassigns them.
    ''' </summary>
    <DataContract>
    Public Class Payroll
        <DataMember> Public Property ADWorkingDays As Integer
        <DataMember> Public Property BasicSalary As Decimal
        <DataMember> Public Property CCProjectId As Integer
        <DataMember> Public Property CCTypeId As Integer
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property ContractSubTypeId As Integer
        <DataMember> Public Property ContractTypeId As Integer
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property GrossANDSalary As Decimal
        <DataMember> Public Property GrossBasicSalary As Decimal
        <DataMember> Public Property GrossIndemnitySalary As Decimal
        <DataMember> Public Property GrossLeavesSalary As Decimal
        <DataMember> Public Property IncludeInAdvanceInPayroll As Boolean
        <DataMember> Public Property IsCash As Boolean
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property IsHold As Boolean
        <DataMember> Public Property IsSelected As Boolean
        <DataMember> Public Property IsSponsored As Boolean
        <DataMember> Public Property MonthWorkingDays As Integer
        <DataMember> Public Property NetSalary As Decimal
        ''' <summary>
        ''' NetSalaryInWords is a stored String that is not regenerated when NetSalary changes.
        ''' </summary>
        <DataMember> Public Property NetSalaryInWords As String
        <DataMember> Public Property NonWorkingDays As Integer
        <DataMember> Public Property PaidAmount As Decimal
        <DataMember> Public Property PayrollItems As List(Of PayrollItem)
        <DataMember> Public Property PayrollProjects As List(Of PayrollProject)
        <DataMember> Public Property PolicyId As Integer
        <DataMember> Public Property PrimaryJobRoleId As Integer
        <DataMember> Public Property PrimaryJobRoleName As String
        <DataMember> Public Property PrimaryProjectId As Integer
        <DataMember> Public Property PrimaryProjectName As String
        <DataMember> Public Property ProjectId As Integer
        <DataMember> Public Property RefundedAmount As Decimal
        <DataMember> Public Property StatusId As Integer
        <DataMember> Public Property WKMonth As Integer
        <DataMember> Public Property WKYear As Integer
        <DataMember> Public Property WorkingDays As Integer
        <DataMember> Public Property Balance As Decimal
        <DataMember> Public Property CompanyLicenseName As String
        <DataMember> Public Property EmployeeName As String
        <DataMember> Public Property EmployeeNo As String
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property IsAbscent As Boolean
        <DataMember> Public Property IsSecured As Boolean
        <DataMember> Public Property OUName As String
        <DataMember> Public Property PositionName As String
        <DataMember> Public Property Tag As String
        <DataMember> Public Property TotalDeduction As Decimal
        <DataMember> Public Property TotalEarning As Decimal
        ''' <summary>
        ''' WorkingDaysDisplay is a String kept beside the Integer WorkingDays. The two are not kept
        ''' in step.
        ''' </summary>
        <DataMember> Public Property WorkingDaysDisplay As String
        <DataMember> Public Property Earning As Decimal
        <DataMember> Public Property Deduction As Decimal
        <DataMember> Public Property StatementBalance As Decimal
    End Class

    ''' <summary>
    ''' Total, WithIBAN and WithoutIBAN are three independent Integers. The class does not check
    ''' that the last two add up to Total.
    ''' </summary>
    <DataContract>
    Public Class PayrollStatistics
        <DataMember> Public Property SType As String
        <DataMember> Public Property EntityName As String
        <DataMember> Public Property Total As Integer
        <DataMember> Public Property WithIBAN As Integer
        <DataMember> Public Property WithoutIBAN As Integer
    End Class

    ''' <summary>
    ''' PolicyGeneral holds policy settings and three child lists, IndemnityPolicy, LeavePolicy and
    ''' ResignationPolicy, none of them initialized. Several members differ in type from their
    ''' Employee counterparts: AnnualLeaveDays is Decimal here but Integer there, and
    ''' MaxAllowedNegativeLeaveBalance is Integer here but Decimal there.
    ''' </summary>
    <DataContract>
    Public Class PolicyGeneral
        <DataMember> Public Property ADCalcMethodId As Integer
        <DataMember> Public Property ADFixedDays As Integer
        <DataMember> Public Property AllowFutureLeaves As Boolean
        <DataMember> Public Property AllowPastLeaves As Boolean
        <DataMember> Public Property AnnualLeaveDays As Decimal
        <DataMember> Public Property AnnualLeaveDueDaysInDischarge As Decimal
        <DataMember> Public Property AnnualLeaveDueMonths As Decimal
        <DataMember> Public Property AutoHoldOnDischarge As Boolean
        <DataMember> Public Property AutoHoldOnLeave As Boolean
        <DataMember> Public Property AutoHoldOnLeaveSalary As Boolean
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property ContractSubTypeId As Integer
        <DataMember> Public Property ImageIndex As Integer
        <DataMember> Public Property IncludeInAdvanceInPayroll As Boolean
        <DataMember> Public Property IndemnityPolicy As List(Of PolicyIndemnity)
        <DataMember> Public Property LeaveCanStartOrEndByWeekend As Boolean
        <DataMember> Public Property LeaveDayDivisionBy As Integer
        <DataMember> Public Property LeavePolicy As List(Of PolicyLeave)
        <DataMember> Public Property MaternityDays As Decimal
        <DataMember> Public Property MaxAllowedNegativeLeaveBalance As Integer
        <DataMember> Public Property MaxAllowedVacationAccum As Decimal
        <DataMember> Public Property MaxIndemnityMonths As Decimal
        <DataMember> Public Property MaxMonthlyDeductionPerc As Decimal
        <DataMember> Public Property MinBankTransfer As Decimal
        <DataMember> Public Property MinDaysToIncludePrevWorkingDays As Decimal
        <DataMember> Public Property NSSCompanyPerc As Decimal
        <DataMember> Public Property NSSEmployeePerc As Decimal
        <DataMember> Public Property NSSMinimumSalary As Decimal
        <DataMember> Public Property OpeningDate As Date
        <DataMember> Public Property PayASAPDays As Decimal
        <DataMember> Public Property PolicyId As Integer
        <DataMember> Public Property PolicyName As String
        <DataMember> Public Property ProbationPeriodDays As Decimal
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property ResignationNoticeMonths As Decimal
        <DataMember> Public Property ResignationPolicy As List(Of PolicyResignation)
        <DataMember> Public Property ShortLeaveHours As Decimal
        <DataMember> Public Property ShowConflictWithColleagues As Boolean
        ''' <summary>
        ''' SickPaid0 through SickPaid100 are five independent Decimals, and the class checks no
        ''' relation among them.
        ''' </summary>
        <DataMember> Public Property SickPaid0 As Decimal
        <DataMember> Public Property SickPaid100 As Decimal
        <DataMember> Public Property SickPaid25 As Decimal
        <DataMember> Public Property SickPaid50 As Decimal
        <DataMember> Public Property SickPaid75 As Decimal
        <DataMember> Public Property TerminationNoticeMonths As Decimal
        <DataMember> Public Property VacationBackward As Decimal
        <DataMember> Public Property VacationForward As Decimal
        <DataMember> Public Property WeekendOverridesUnpaid As Boolean
        ''' <summary>
        ''' WorkingDaysCalendarCalcMethodId and WorkingDaysCalendarFixed form a pair, as do
        ''' ADCalcMethodId and ADFixedDays. The class stores both members of each pair and chooses
        ''' between neither.
        ''' </summary>
        <DataMember> Public Property WorkingDaysCalendarCalcMethodId As Integer
        <DataMember> Public Property WorkingDaysCalendarFixed As Integer
    End Class

    <DataContract>
    Public Class Position
        <DataMember> Public Property AltPositionName As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property Description As String
        <DataMember> Public Property PositionGroupId As Integer
        <DataMember> Public Property PositionId As Integer
        <DataMember> Public Property PositionName As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
    End Class

    ''' <summary>
    ''' PREmployeeJobRole carries HasChanged and IsDeleted flags that callers must set by hand.
    ''' ToDate is a plain Date, unlike EmployeeCustody.ToDate, so it can never be Nothing.
    ''' </summary>
    <DataContract>
    Public Class PREmployeeJobRole
        <DataMember> Public Property EmployeeJobRoleId As Integer
        ''' <summary>
        ''' CCPerc is a Decimal per row. Nothing in this class relates the values across one
        ''' employee's rows.
        ''' </summary>
        <DataMember> Public Property CCPerc As Decimal
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property EmployeeName As String
        <DataMember> Public Property HasChanged As Boolean
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property JobRoleId As Integer
        <DataMember> Public Property JobRoleName As String
        <DataMember> Public Property ProjectId As Integer
        <DataMember> Public Property ProjectName As String
        <DataMember> Public Property ToDate As Date
        <DataMember> Public Property FromDate As Date
        ''' <summary>
        ''' IsPrimary is a per-row Boolean, so nothing here stops several rows for the same
        ''' EmployeeId from all being primary.
        ''' </summary>
        <DataMember> Public Property IsPrimary As Boolean
        <DataMember> Public Property ShiftId As Integer
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property NetSalary As Decimal
    End Class

    <DataContract>
    Public Class PRJobRole
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property ContractMonthlySalary As Decimal
        <DataMember> Public Property JobRoleDescription As String
        <DataMember> Public Property JobRoleGroupId As Integer
        <DataMember> Public Property JobRoleId As Integer
        <DataMember> Public Property JobRoleName As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
    End Class

    ''' <summary>
    ''' PRProject gives Dimensions and JobRoles New initializers, which run only when code
    ''' constructs a PRProject. DataContractSerializer does not run constructors or initializers, so
    ''' a deserialized instance holds only what the payload carried.
    ''' </summary>
    <DataContract>
    Public Class PRProject
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property Dimensions As New List(Of Finance.ObjectDimension)
        <DataMember> Public Property HeadOfMonth As Integer
        <DataMember> Public Property IsActive As Boolean
        ''' <summary>
        ''' JobRoles is a BindingList, which raises ListChanged on add, remove and replace, so bound
        ''' grids refresh. Editing a property of an existing PRProjectJobRole raises nothing, since
        ''' that class does not implement INotifyPropertyChanged.
        ''' </summary>
        <DataMember> Public Property JobRoles As New ComponentModel.BindingList(Of PRProjectJobRole)
        <DataMember> Public Property MustAssignEmployeeToJobRole As Boolean
        <DataMember> Public Property ProjectId As Integer
        <DataMember> Public Property ProjectName As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SalesInsuranceMaxSalaryDeductionPerc As Decimal
        <DataMember> Public Property SalesInsurancePaybackDays As Decimal
        <DataMember> Public Property SalesInsuranceRequired As Decimal
    End Class

    ''' <summary>
    ''' PRProjectJobRole carries HasChanged and IsDeleted, which its setters never touch.
    ''' EmployeesCount is a stored number, not counted from any list.
    ''' </summary>
    <DataContract>
    Public Class PRProjectJobRole
        <DataMember> Public Property HasChanged As Boolean
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property JobRoleId As Integer
        <DataMember> Public Property JobRoleName As String
        <DataMember> Public Property EmployeesCount As Integer
        <DataMember> Public Property MonthlySalary As Decimal
        <DataMember> Public Property DefaultAttStatusId As Integer
        <DataMember> Public Property AttSalary As Decimal
        <DataMember> Public Property DefaultTarQuantity As Decimal
        ''' <summary>
        ''' TarReq is stored beside DefaultTarQuantity and TarSalary, and the class enforces no link
        ''' between the flag and those amounts.
        ''' </summary>
        <DataMember> Public Property TarReq As Boolean
        <DataMember> Public Property TarSalary As Decimal
        <DataMember> Public Property AchSalary As Decimal
    End Class

    <DataContract>
    Public Class PRSalesIncentive
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property IncentiveDate As Date
        <DataMember> Public Property IsAssociated As Boolean
        <DataMember> Public Property IsReadOnly As Boolean
        <DataMember> Public Property Note As String
        <DataMember> Public Property ProjectId As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SalesIncentiveId As Integer
        ''' <summary>
        ''' The initializer covers an incentive built in code. The OnDeserialized hook below covers
        ''' one read by the serializer, which skips the initializer.
        ''' </summary>
        <DataMember> Public Property SalesIncentiveItems As New List(Of PRSalesIncentiveItem)
        <DataMember> Public Property WKDate As Date?

        ''' <summary>An incentive stored without items reaches its form with an empty list.</summary>
        <OnDeserialized>
        Private Sub ItemsPresent(c As StreamingContext)
            ' The hook runs after every member has been read. A payload that carries items keeps
            ' them, and one with no list, or a nil one, ends with an empty list.
            If SalesIncentiveItems Is Nothing Then SalesIncentiveItems = New List(Of PRSalesIncentiveItem)
        End Sub
    End Class

    ''' <summary>
    ''' PRSalesIncentiveItem fills both PRSalesIncentive.SalesIncentiveItems and
    ''' EmployeeMini.SalesIncentiveItems. Its WKDate is a plain Date, while the parent's WKDate is
    ''' Date?, so copying from the parent needs a HasValue check.
    ''' </summary>
    <DataContract>
    Public Class PRSalesIncentiveItem
        <DataMember> Public Property Amount As Decimal
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property EmployeeName As String
        <DataMember> Public Property EndDate As Date
        <DataMember> Public Property HasError As Boolean
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property JobRoleId As Integer
        <DataMember> Public Property JobRoleName As String
        <DataMember> Public Property JoiningDate As Date
        <DataMember> Public Property Note As String
        <DataMember> Public Property IncentiveDate As Date
        <DataMember> Public Property IsPaid As Boolean
        <DataMember> Public Property ProjectName As String
        <DataMember> Public Property SalesIncentiveNote As String
        <DataMember> Public Property SalesInsuranceNote As String
        <DataMember> Public Property WKDate As Date
    End Class

    ''' <summary>
    ''' PRSalesInsuranceItem stores Required, Remaining and the current-month figures as independent
    ''' Decimals. The class computes none of them from the others.
    ''' </summary>
    <DataContract>
    Public Class PRSalesInsuranceItem
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property EmployeeName As String
        <DataMember> Public Property IsPaid As Boolean
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property IsDischarged As Boolean
        <DataMember> Public Property JobRoleEndDate As Date
        <DataMember> Public Property JobRoleName As String
        <DataMember> Public Property Note As String
        <DataMember> Public Property PayrollMonthName As String
        <DataMember> Public Property PreviousPeriod As String
        <DataMember> Public Property ProjectName As String
        <DataMember> Public Property SettlementStatusId As Integer
        <DataMember> Public Property CurrentMonthDeduction As Decimal
        <DataMember> Public Property CurrentMonthIncentive As Decimal
        <DataMember> Public Property CurrentMonthPayment As Decimal
        <DataMember> Public Property CurrentMonthSalary As Decimal
        <DataMember> Public Property CurrentMonthSalaryDeduction As Decimal
        <DataMember> Public Property EndDate As Date
        <DataMember> Public Property JoiningDate As Date
        <DataMember> Public Property Remaining As Decimal
        <DataMember> Public Property Required As Decimal
        <DataMember> Public Property SalaryDeductionPerc As Decimal
    End Class

    ''' <summary>
    ''' Punch keeps Latitude, Longitude and Distance as Decimal, so values keep the digits they were
    ''' given. Distance is stored, not computed from the coordinates.
    ''' </summary>
    <DataContract>
    Public Class Punch
        <DataMember> Public Property Latitude As Decimal
        <DataMember> Public Property Longitude As Decimal
        <DataMember> Public Property PunchId As Integer
        <DataMember> Public Property CreatedOn As Date
        <DataMember> Public Property Distance As Decimal
        <DataMember> Public Property EmployeeName As String
        <DataMember> Public Property EmployeeNo As String
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property Note As String
        <DataMember> Public Property OUName As String
        <DataMember> Public Property PositionName As String
        <DataMember> Public Property PunchTime As Date
        <DataMember> Public Property ReaderName As String
        <DataMember> Public Property EmployeeId As Integer
    End Class

    ''' <summary>A working shift: its first and, when it has one, second period of the day.</summary>
    <DataContract>
    Public Class Shift
        <DataMember> Public Property ShiftId As Integer
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property ShiftName As String
        ''' <summary>
        ''' Each check time is a full nullable Date, so comparing two with = or &lt; also compares
        ''' their date parts. Comparing times of day alone needs Value.TimeOfDay.
        ''' </summary>
        <DataMember> Public Property CheckIn1 As Date?
        <DataMember> Public Property CheckOut1 As Date?
        <DataMember> Public Property CheckIn2 As Date?
        <DataMember> Public Property CheckOut2 As Date?
    End Class

    <DataContract>
    Public Class PunchEnrollment
        <DataMember> Public Property DeviceID As String
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property EnrollmentDate As Date
        <DataMember> Public Property EnrollmentId As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
    End Class

    ''' <summary>
    ''' SignatureImage carries the full image bytes with every serialized Signatory and is Nothing
    ''' when none is set.
    ''' </summary>
    <DataContract>
    Public Class Signatory
        <DataMember> Public Property AltPositionName As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property IsReversed As Boolean
        <DataMember> Public Property NameUnderlined As Boolean
        <DataMember> Public Property NationalityId As Integer
        <DataMember> Public Property PositionName As String
        <DataMember> Public Property PositionUnderlined As Boolean
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SignatoryAltName As String
        <DataMember> Public Property SignatoryId As Integer
        <DataMember> Public Property SignatoryName As String
        <DataMember> Public Property SignatureImage As Byte()
    End Class

    ''' <summary>
    ''' TransType has no plain name member, only TransTypeNameTranslated. HRSettlementItem,
    ''' EmployeeContract and PayrollItem hold a TransTypeId of the same Integer type.
    ''' </summary>
    <DataContract>
    Public Class TransType
        <DataMember> Public Property EffectId As Integer
        <DataMember> Public Property TransMethodId As Integer
        <DataMember> Public Property TransTypeId As Integer
        <DataMember> Public Property TransTypeNameTranslated As String
    End Class

    <DataContract>
    Public Class ViolationPenalty
        <DataMember> Public Property AltPenaltyName As String
        <DataMember> Public Property IsDeleted As Boolean
        <DataMember> Public Property PenaltyId As Integer
        <DataMember> Public Property PenaltyName As String
        <DataMember> Public Property SortNo As Integer
    End Class

    <DataContract>
    Public Class ViolationType
        <DataMember> Public Property AltTypeName As String
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property ImageIndex As Integer
        <DataMember> Public Property IsActive As Boolean
        ''' <summary>
        ''' Penalties follows the same rule as PRProject's lists: the initializer runs only for an
        ''' instance built in code, not for a deserialized one.
        ''' </summary>
        <DataMember> Public Property Penalties As New List(Of ViolationPenalty)
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property SortNo As Integer
        <DataMember> Public Property TypeId As Integer
        <DataMember> Public Property TypeName As String
    End Class

    ''' <summary>
    ''' PayrollMonth has no id of its own, so finding a month means matching both WKMonth and
    ''' WKYear. IsLocked is just a stored flag here.
    ''' </summary>
    <DataContract>
    Public Class PayrollMonth
        <DataMember> Public Property IsLocked As Boolean
        <DataMember> Public Property WKMonth As Integer
        <DataMember> Public Property WKYear As Integer
    End Class

    <DataContract>
    Public Class EmployeeChild
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property ChildName As String
        <DataMember> Public Property AltChildName As String
        <DataMember> Public Property GenderId As Integer
        <DataMember> Public Property DOB As Date
        <DataMember> Public Property IdTypeId As Integer
        <DataMember> Public Property IdNumber As String
        <DataMember> Public Property NationalityId As Integer
        <DataMember> Public Property MedicalInsuranceCoverageId As Integer
        <DataMember> Public Property Note As String
        ''' <summary>
        ''' IsDeleted marks the row without removing it from Employee.Children, so readers have to
        ''' skip flagged rows themselves.
        ''' </summary>
        <DataMember> Public Property IsDeleted As Boolean
    End Class

    ''' <summary>
    ''' EmployeeContract keeps one Amount per TransTypeId. Nothing here prevents two rows with the
    ''' same TransTypeId in Employee.Contracts.
    ''' </summary>
    <DataContract>
    Public Class EmployeeContract
        <DataMember> Public Property Amount As Decimal
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property TransTypeId As Integer
        <DataMember> Public Property IsDeleted As Boolean
    End Class

    ''' <summary>
    ''' EmployeeHold carries only EmployeeId, which repeats the owner's id when it sits in
    ''' Employee.EmployeeHolds.
    ''' </summary>
    <DataContract>
    Public Class EmployeeHold
        <DataMember> Public Property EmployeeId As Integer
    End Class

    ''' <summary>
    ''' PayrollItem pairs a TransTypeId with an Amount. Payroll totals are not recomputed when these
    ''' rows change.
    ''' </summary>
    <DataContract>
    Public Class PayrollItem
        <DataMember> Public Property TransTypeId As Integer
        <DataMember> Public Property Amount As Decimal
    End Class

    ''' <summary>
    ''' PayrollProject stores each Total member beside its quantity and rate but multiplies nothing.
    ''' Setting AttQuantity to 20 and AttSalary to 15 leaves TotalAttSalary at its previous value,
    ''' which is 0 on a new instance.
    ''' </summary>
    <DataContract>
    Public Class PayrollProject
        <DataMember> Public Property ProjectId As Integer
        <DataMember> Public Property EmployeeId As Integer
        <DataMember> Public Property EmployeeName As String
        <DataMember> Public Property JobRoleId As Integer
        <DataMember> Public Property JobRoleName As String
        <DataMember> Public Property AttQuantity As Decimal
        <DataMember> Public Property AttSalary As Decimal
        <DataMember> Public Property TotalAttSalary As Decimal
        <DataMember> Public Property TarQuantity As Decimal
        <DataMember> Public Property TarSalary As Decimal
        <DataMember> Public Property TotalTarSalary As Decimal
        <DataMember> Public Property AchQuantity As Decimal
        <DataMember> Public Property AchSalary As Decimal
        <DataMember> Public Property TotalAchSalary As Decimal
        <DataMember> Public Property MonthWorkDays As Integer
        <DataMember> Public Property MonthlySalary As Decimal
        <DataMember> Public Property TotalMonthlySalary As Decimal
        <DataMember> Public Property NetSalary As Decimal
    End Class

    ''' <summary>
    ''' PolicyIndemnity rows fill PolicyGeneral.IndemnityPolicy and carry their own PolicyId as
    ''' well. Nothing in these types checks that FromYear and ToYear ranges are ordered or free of
    ''' overlap.
    ''' </summary>
    <DataContract>
    Public Class PolicyIndemnity
        <DataMember> Public Property PolicyId As Integer
        <DataMember> Public Property PolicyIndemnityId As Integer
        <DataMember> Public Property FromYear As Integer
        <DataMember> Public Property ToYear As Integer
        <DataMember> Public Property DaysPerYear As Decimal
    End Class

    ''' <summary>
    ''' PolicyResignation rows fill PolicyGeneral.ResignationPolicy under the same terms: integer
    ''' FromYear and ToYear with no checks, and IndemnityPerc as a plain Decimal.
    ''' </summary>
    <DataContract>
    Public Class PolicyResignation
        <DataMember> Public Property PolicyId As Integer
        <DataMember> Public Property PolicyResignationId As Integer
        <DataMember> Public Property FromYear As Integer
        <DataMember> Public Property ToYear As Integer
        <DataMember> Public Property IndemnityPerc As Decimal
    End Class

    ''' <summary>
    ''' PolicyLeave has three groups of three Booleans (Includes, Pay and NWD) for weekend, rest day
    ''' and holiday. Each is independent, so a combination such as PayWeekEnd True with
    ''' IncludesWeekEnd False can be stored.
    ''' </summary>
    <DataContract>
    Public Class PolicyLeave
        <DataMember> Public Property PolicyId As Integer
        <DataMember> Public Property PolicyLeaveId As Integer
        <DataMember> Public Property LeaveTypeId As Integer
        <DataMember> Public Property NeedsResume As Boolean
        <DataMember> Public Property ResumeDays As Integer
        <DataMember> Public Property ResumeOutOfCountry As Boolean
        <DataMember> Public Property IncludesWeekEnd As Boolean
        <DataMember> Public Property PayWeekEnd As Boolean
        <DataMember> Public Property NWDWeekEnd As Boolean
        <DataMember> Public Property IncludesRestDay As Boolean
        <DataMember> Public Property PayRestDay As Boolean
        <DataMember> Public Property NWDRestDay As Boolean
        <DataMember> Public Property IncludesHoliday As Boolean
        <DataMember> Public Property PayHoliday As Boolean
        <DataMember> Public Property NWDHoliday As Boolean
    End Class

End Namespace

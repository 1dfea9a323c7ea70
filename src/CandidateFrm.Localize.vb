' Sets up the candidate form after the designer builds its controls. The constructor runs
' InitializeComponent, then LocalizeMe, which passes each tab, group, label, check box and button
' to SetRes with a key, and then calls SetRTL on the form and seven containers. Both later steps
' use the controls, so they must follow InitializeComponent.
Imports DevExpress.XtraEditors.Controls
Imports FastReport
Imports LORSAZO.UserDefinedFields

Partial Public Class CandidateFrm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Starts at -1; nothing in this file reads or sets it.
    ''' </summary>
    Public Property RecordId As Int32 = -1

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()

        ' SetRTL runs after LocalizeMe, so SetRes has already been applied to every control it
        ' reaches. It is called on the form itself and on each tab and group named in LocalizeMe's
        ' first block.
        SetRTL(Me)
        SetRTL(tabGeneral)
        SetRTL(tabDocuments)
        SetRTL(tabDraftContract)
        SetRTL(tabJobOffer)
        SetRTL(grpInterviewAssessment)
        SetRTL(grpNote)
        SetRTL(grpPersonalInfo2)
    End Sub

    Private Sub LocalizeMe()
        ' Tabs and groups pass an empty second argument. grpPersonalInfo2 uses the key
        ' PersonalInfo, without the 2.
        tabGeneral.SetRes("General", "")
        tabDocuments.SetRes("Documents", "")
        tabDraftContract.SetRes("DraftContract", "")
        tabJobOffer.SetRes("JobOffer", "")
        grpInterviewAssessment.SetRes("InterviewAssessment", "")
        grpNote.SetRes("Note", "")
        grpPersonalInfo2.SetRes("PersonalInfo", "")


        ' Labels pass ":" as the second argument, unlike every other control in this method.
        lblAchievement.SetRes("Achievement", ":")
        lblAddress.SetRes("Address", ":")
        lblAllowances.SetRes("Allowances", ":")
        lblAltName.SetRes("AltName", ":")
        lblAltNo.SetRes("AltNo", ":")
        lblAnnualLeave.SetRes("AnnualLeave", ":")
        lblAssessment.SetRes("Assessment", ":")
        lblAttendance.SetRes("Attendance", ":")
        lblBasicSalary.SetRes("BasicSalary", ":")
        lblBatchNo.SetRes("BatchNo", ":")
        lblBonus.SetRes("Bonus", ":")
        lblCompany.SetRes("Company", ":")
        lblContractTemplate.SetRes("ContractTemplate", ":")
        lblContractType.SetRes("ContractType", ":")
        lblCountry.SetRes("Country", ":")
        lblDays.SetRes("Days", ":")

        lblDOB.SetRes("DOB", ":")
        lblFileBoxNo.SetRes("FileBoxNo", ":")
        lblGender.SetRes("Gender", ":")
        lblIdNo.SetRes("IdNo", ":")
        lblInterviewed.SetRes("Interviewed", ":")
        lblIssueDate.SetRes("IssueDate", ":")
        lblJobRole.SetRes("JobRole", ":")
        lblJoiningDate2.SetRes("JoiningDate", ":")
        lblLastSalary.SetRes("LastSalary", ":")
        lblMedicalInsurance.SetRes("MedicalInsurance", ":")
        lblMobileNo.SetRes("MobileNo", ":")
        lblName.SetRes("Name", ":")
        lblNationality.SetRes("Nationality", ":")
        lblOfferValidity.SetRes("OfferValidity", ":")
        lblOU.SetRes("OU", ":")
        ' These three labels share the key Position, and lblStatus and lblStatus2 share Status.
        lblPosition.SetRes("Position", ":")
        lblPosition2.SetRes("Position", ":")
        lblPosition3.SetRes("Position", ":")
        lblRate.SetRes("Rate", ":")
        lblScheduled.SetRes("Scheduled", ":")
        lblSignatory.SetRes("Signatory", ":")
        lblSkills.SetRes("Skills", ":")
        lblSource.SetRes("Source", ":")
        lblStatus.SetRes("Status", ":")
        lblStatus2.SetRes("Status", ":")
        lblTags.SetRes("Tags", ":")
        lblTitle.SetRes("Title", ":")
        lblWorkingShift.SetRes("WorkingShift", ":")

        lblEmail.SetRes("Email", ":")

        chkHasCar.SetRes("Car", "")
        chkHasDrivinglicense.SetRes("DrivingLicense", "")


        ' This key does not follow the control's name, so look it up by key when changing it.
        chkInheritAnnualLeaveDays.SetRes("AsPerPolicy", "")
        chkIsWorking.SetRes("Working", "")

        btnContractPrint.SetRes("ContractPrint", "")
        btnConvertToEmployee.SetRes("ConvertToEmployee", "")
        btnPrintJobOffer.SetRes("PrintJobOffer", "")


    End Sub


End Class

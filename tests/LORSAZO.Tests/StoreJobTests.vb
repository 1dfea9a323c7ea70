Imports System.ComponentModel
Imports System.Windows.Forms
Imports LORSAZO
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference

''' <summary>
''' Jobs that rest on the replacement server's store and on the Model: keys, list names, lists inside records, the
''' change log, access, companies of a user, and the CRM records the server fills.
''' </summary>
<Collection("Server")>
Public Class StoreJobTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so BeginBehindLicence runs before every test in
    ''' this class; the fixture argument is never used and only ties the class to the shared
    ''' "Server" collection.
    ''' </summary>
    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>
    ''' Read on each access rather than cached, so it follows whichever user the session is logged
    ''' in as; the direct channel saves below pass it as the acting user.
    ''' </summary>
    Private Shared ReadOnly Property UserId As Integer
        Get
            Return PublicMdl.CurrentUser.UserId
        End Get
    End Property

    ''' <summary>Opens a new record from the list of a drawer entry and lets Fill drive its form; returns the list.</summary>
    Private Shared Function NewFromList(FormCode As String, Fill As Action(Of Form)) As ListCtl
        ' The drawer entry must open a ListFrm, or the cast throws. Fill is the watcher's handler,
        ' so it drives the record form that the New button opens; the test then reads the list.
        Dim lst As ListCtl = CType(OpenFromDrawer(FormCode), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Fill}
            lst.btnNew.PerformClick()
        End Using
        ' The list is returned still open, so callers read its rows and must close its ParentForm
        ' themselves.
        Return lst
    End Function

    ''' <summary>
    ''' A role is created through its form with one unit link for user 1. The test then reads user
    ''' 1's links on the server: the link to role 1 must still be there, and exactly one link must
    ''' point at the new role, so saving one role's links does not replace another role's links.
    ''' </summary>
    <Fact>
    Public Sub RoleJob_ANewRoleKeepsTheOtherUnitLinks()
        Dim name = Unique("Cashiers")
        ' A new record's link grid must start empty, and the link is added to the bound list
        ' directly because that list is what the form saves.
        Dim lst = NewFromList("Role", Sub(f)
                                          Dim frm = CType(f, RoleFrm)
                                          Dim links = CType(frm.UserRoleOUCtl1.grdData.DataSource, BindingList(Of UserRoleOU))
                                          Assert.Empty(links)
                                          frm.txtRoleName.Text = name
                                          links.Add(New UserRoleOU With {.UserId = 1})
                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                      End Sub)
        ' FocusRow returns the handle of the row whose RoleName matches, and that handle gives the
        ' id the server assigned.
        Dim id = CInt(lst.grdView.GetRowCellValue(Ui.FocusRow(lst.grdView, "RoleName", name), "RoleId"))
        lst.ParentForm.Close()
        Using s As New WCFServiceProvider
            Dim links = s.channel.UserRoleOUList(1, -1, -1)
            ' Assert.Single fails whether the save stored no link or two links to the new role.
            Assert.Contains(links, Function(r) r.RoleId = 1)
            Assert.Single(links, Function(r) r.RoleId = id)
        End Using
    End Sub

    ''' <summary>
    ''' DataRowCount counts only the rows the grid shows after any filter, so the check fails if the
    ''' list hides stored periods.
    ''' </summary>
    <Fact>
    Public Sub FiscalYearList_ShowsTheStoredPeriods()
        Dim lst As ListCtl = CType(OpenFromDrawer("FiscalYear"), ListFrm).ListCtl1
        Assert.True(lst.grdView.DataRowCount >= 24)
        lst.ParentForm.Close()
    End Sub

    ''' <summary>
    ''' There are two delete checks here. A country that an area refers to must be reported as "in
    ''' use", while appointment status 1 must delete from its list without an in-use message, even
    ''' though other records hold a StatusId of 1.
    ''' </summary>
    <Fact>
    Public Sub StatusJob_AStatusNoRecordUsesIsDeletedAndAnAreasCountryIsNot()
        Dim countryId As Integer
        Using s As New WCFServiceProvider
            ' Status 1, the id of the seeded fiscal periods' StatusId (Open), which names no appointment status.
            s.channel.AppointmentStatusSave(New Model.CRM.AppointmentStatus With {.StatusId = 1, .StatusName = "Booked"}, UserId)
            ' An id of -1 makes the server create a new row, and the save returns the id it
            ' assigned.
            countryId = s.channel.CountrySave(New Country With {.CountryId = -1, .CountryName = Unique("Land")}, UserId)
            s.channel.AreaSave(New Area With {.AreaId = -1, .AreaName = Unique("Area"), .CountryId = countryId}, UserId)
            ' The area saved on the line above is what makes the new country in use.
            Assert.Contains("in use", s.channel.DeleteOrRestoreIsValid(ListType.Country, countryId))
        End Using
        Dim lst As ListCtl = CType(OpenFromDrawer("AppointmentStatus"), ListFrm).ListCtl1
        ' Answer Yes confirms the delete prompt that the Delete button raises.
        Using w As New DialogWatcher With {.Answer = DialogResult.Yes}
            Ui.FocusRow(lst.grdView, "StatusId", 1)
            lst.btnDelete.PerformClick()
            ' FocusRow returns -1 when no row matches, so the deleted status has left the list.
            Assert.Equal(-1, Ui.FocusRow(lst.grdView, "StatusId", 1))
            ' w.Closed holds the texts of the dialogs closed during the block, and none of them
            ' may carry the in-use refusal.
            Assert.DoesNotContain(w.Closed, Function(c) c.Contains("in use"))
        End Using
        lst.ParentForm.Close()
    End Sub

    ''' <summary>
    ''' Two posting rules with the same AccountTypeId but different transaction types and payment
    ''' methods are added to the bound list and saved; the server must keep both rules.
    ''' </summary>
    <Fact>
    Public Sub FinancialSetup_TwoPostingRulesOfOneAccountTypeAreBothKept()
        Dim frm = CType(OpenFromDrawer("FinancialSetupFrm"), FinancialSetupFrm)
        Dim rules = CType(frm.grdPaymentPostSetup.DataSource, BindingList(Of Model.Finance.PaymentPostSetup))
        ' Counting the rows first lets the check ignore rows left by other tests. Skip(count) then
        ' takes exactly the two new rows, which are expected in order with RefId 7 and then 8.
        Dim count = rules.Count
        rules.Add(New Model.Finance.PaymentPostSetup With {.AccountTypeId = 1, .TransTypeId = 1, .PaymentMethodId = 1, .RefId = 7})
        rules.Add(New Model.Finance.PaymentPostSetup With {.AccountTypeId = 1, .TransTypeId = 2, .PaymentMethodId = 2, .RefId = 8})
        frm.btnSave.PerformClick()
        Using s As New WCFServiceProvider
            Dim kept = s.channel.PaymentPostSetupList(PublicMdl.CurrentUser.CurrentCompany.CompanyId)
            Assert.Equal(count + 2, kept.Count)
            Assert.Equal({7, 8}, kept.Skip(count).Select(Function(r) r.RefId).ToArray())
        End Using
    End Sub

    ''' <summary>
    ''' This test checks three list jobs. Each picker type must show a name for a known id, the
    ''' Design list must show only Design publishes even though a Report publish exists, and a
    ''' dashboard must delete from the chooser with the Delete key.
    ''' </summary>
    <Fact>
    Public Sub ListNames_PickersNameTheirRecordsPublishListsKeepToTheirSourceAndADashboardIsDeleted()
        Dim design = Unique("Letter design")
        Dim ids As New Dictionary(Of ListType, Integer)
        Dim dashId As Integer
        Using s As New WCFServiceProvider
            ' Id 1 is taken to exist for users and for forms packages; the ticket category is
            ' created here so that its id is known.
            ids(ListType.LKP_USER) = 1
            ids(ListType.CRMTicketCategory) = s.channel.TicketCategorySave(New Model.CRM.TicketCategory With {.CategoryId = -1, .CategoryName = "Hardware"}, UserId)
            ids(ListType.FormsPackageList) = 1
            ' A Design publish and a Report publish are both saved, so the Design list's source
            ' filter is really put to the test.
            s.channel.PublishSave(New Publish With {.PublishId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .PublishSourceId = PubllishSource.Design, .Subject = design, .PublishDate = Today}, UserId)
            s.channel.PublishSave(New Publish With {.PublishId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .PublishSourceId = PubllishSource.Report, .Subject = "Sales", .PublishDate = Today}, UserId)
            dashId = s.channel.DashboardSave(New Dashboard With {.DashboardId = -1, .DashboardName = Unique("Ops board"), .UserId = UserId}, UserId)
        End Using
        Using w As New DialogWatcher
            For Each kv In ids
                ' Setting EditValue on a fresh picker must fill txtQBField with the record's name,
                ' and an empty text means the picker could not name that id.
                Assert.NotEqual("", New QBrowseFieldCtrl With {.QBType = kv.Key, .EditValue = kv.Value}.txtQBField.Text)
            Next
        End Using
        Dim lst As ListCtl = CType(OpenFromDrawer("Design"), ListFrm).ListCtl1
        Assert.True(lst.grdView.DataRowCount > 0)
        ' This counts the row handles from 0 to DataRowCount-1 whose PublishSourceId is Design. If
        ' that count equals DataRowCount, every row shown is a Design publish.
        Assert.Equal(lst.grdView.DataRowCount, Enumerable.Range(0, lst.grdView.DataRowCount).Count(Function(h) CInt(lst.grdView.GetRowCellValue(h, "PublishSourceId")) = PubllishSource.Design))
        lst.ParentForm.Close()

        Dim chooser = CType(OpenFromDrawer("DashboardChangeFrm"), DashboardChangeFrm)
        Using w As New DialogWatcher With {.Answer = DialogResult.Yes}
            ' The dashboard row is focused first so that the Delete key acts on it; Answer Yes
            ' confirms the removal.
            Ui.FocusRow(chooser.grdvDash, "DashboardId", dashId)
            Ui.PressGridKey(chooser.grdvDash, Keys.Delete)
        End Using
        ' A result of -1 means no row for the dashboard is left in the chooser.
        Assert.Equal(-1, Ui.FocusRow(chooser.grdvDash, "DashboardId", dashId))
        chooser.Close()
    End Sub

    ''' <summary>
    ''' Two penalties are committed inside the violation type form before the record itself is saved
    ''' and closed, and reopening the record must list both.
    ''' </summary>
    <Fact>
    Public Sub ViolationTypeJob_TwoPenaltiesAreKeptAndReopened()
        Dim name = Unique("Late arrival")
        Dim lst = NewFromList("ViolationType", Sub(f)
                                                   Dim frm = CType(f, ViolationTypeFrm)
                                                   frm.txtName.Text = name
                                                   ' Each penalty goes through the same text box and is
                                                   ' committed by btnSave, which is a separate step
                                                   ' from the DetailsBar save that closes the form.
                                                   For Each p In {"First warning", "Deduction"}
                                                       frm.txtPenaltyName.Text = p
                                                       frm.btnSave.PerformClick()
                                                   Next
                                                   frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                               End Sub)
        Dim penalties As Integer = 0
        ' The double click opens the record again, and this handler only reads the penalty grid's
        ' row count before closing the form.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          penalties = CType(f, ViolationTypeFrm).grdvPenalties.DataRowCount
                                                          f.Close()
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "TypeName", name)
        End Using
        Assert.Equal(2, penalties)
        lst.ParentForm.Close()
    End Sub

    ''' <summary>
    ''' A plan line is added with the grid's Insert key and filled directly on its bound
    ''' NotfPlanItem; the server must return the same grace id, range and value type.
    ''' </summary>
    <Fact>
    Public Sub NotfPlanJob_LinesKeepTheirGraceRangeAndValueType()
        Dim name = Unique("ID expiry plan")
        Dim lst = NewFromList("NotfPlan", Sub(f)
                                              Dim frm = CType(f, NotfPlanFrm)
                                              frm.txtName.Text = name
                                              Ui.PressGridKey(frm.grdView, Keys.Insert)
                                              ' Row 0 is the new plan's only line, as the Single
                                              ' check against the server confirms.
                                              Dim item = CType(frm.grdView.GetRow(0), Model.Utility.NotfPlanItem)
                                              item.GraceId = 2 : item.FromValue = 1 : item.ToValue = 30 : item.ValueTypeId = 3
                                              frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                          End Sub)
        Dim id = CInt(lst.grdView.GetRowCellValue(Ui.FocusRow(lst.grdView, "PlanName", name), "PlanId"))
        lst.ParentForm.Close()
        Using s As New WCFServiceProvider
            Dim line = s.channel.NotfPlanRow(id).PlanItems.Single()
            ' The D suffix makes the expected array Decimal so that it compares with the array
            ' built from the four fields; the values 2, 1, 30 and 3 must come back unchanged.
            Assert.Equal({2D, 1D, 30D, 3D}, {line.GraceId, line.FromValue, line.ToValue, line.ValueTypeId})
        End Using
    End Sub

    ''' <summary>
    ''' A role is saved twice straight through the channel and then opened with its record info. The
    ''' log must hold two saves, and the newest entry's RoleName detail must run from the first name
    ''' to the second.
    ''' </summary>
    <Fact>
    Public Sub ChangeLog_ListsTheSavesOfARecordNewestFirst()
        Dim name = Unique("Drivers")
        Dim id As Integer
        Using s As New WCFServiceProvider
            id = s.channel.RoleSave(New Role With {.RoleId = -1, .RoleName = name}, UserId)
            s.channel.RoleSave(New Role With {.RoleId = id, .RoleName = name & " B"}, UserId)
        End Using
        Dim lst As ListCtl = CType(OpenFromDrawer("Role"), ListFrm).ListCtl1
        Dim saves As Integer = 0
        Dim names As String() = Nothing
        ' The handler is called for both forms. For RoleFrm it opens the record-info log and
        ' closes the role form; for the log form it reads the results.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          If TypeOf f Is RoleFrm Then
                                                              CType(f, RoleFrm).DetailsBarCtl1.btnRecordInfo.PerformClick()
                                                              f.Close()
                                                          Else
                                                              Dim log = CType(f, LogFrm)
                                                              saves = log.grdvLog.DataRowCount
                                                              ' Focus moves to row 1 and back to 0 so that a
                                                              ' focused-row change happens and grdLogDetails fills
                                                              ' for row 0. Setting 0 alone may change nothing if
                                                              ' row 0 already has the focus.
                                                              log.grdvLog.FocusedRowHandle = 1
                                                              log.grdvLog.FocusedRowHandle = 0
                                                              ' Single fails unless the details of the newest save
                                                              ' list RoleName exactly once.
                                                              Dim a = CType(log.grdLogDetails.DataSource, IEnumerable(Of LogAttribute)).Single(Function(x) x.FieldName = "RoleName")
                                                              names = {a.OldValue, a.NewValue}
                                                              f.Close()
                                                          End If
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "RoleId", id)
        End Using
        lst.ParentForm.Close()
        Assert.Equal(2, saves)
        ' An old value equal to the first name and a new value equal to the renamed one shows that
        ' row 0 is the later save.
        Assert.Equal({name, name & " B"}, names)
    End Sub

    ''' <summary>
    ''' Recovering the admin's password must queue a mail, so the outbox table is queried directly
    ''' for the admin's address.
    ''' </summary>
    <Fact>
    Public Sub PasswordRecovery_PutsTheMailInTheOutbox()
        ' The form is shown before its button is clicked, and both the form and the watcher are
        ' disposed when the block ends.
        Using frm As New ForgotPasswordFrm With {.Username = "admin"}, w As New DialogWatcher
            frm.Show()
            frm.btnRecoverPassword.PerformClick()
        End Using
        Using s As New WCFServiceProvider
            Assert.True(s.channel.AdhocExecuteSQLStatement("SELECT EmailTo FROM OutboxMessage WHERE EmailTo = 'admin@example.com'").Rows.Count > 0)
        End Using
    End Sub

    ''' <summary>
    ''' A portal user is linked to a new role and must not yet hold Area_Export. After the security
    ''' screen grants that permission to the role, the same user must hold it.
    ''' </summary>
    <Fact>
    Public Sub SecurityJob_AccessSavedForAPermissionGrantsItToTheUsersOfTheRole()
        ' The 12 hex characters taken from a new Guid give an id number and a mail address that
        ' other runs are not expected to have used.
        Dim idNo = Guid.NewGuid().ToString("N").Substring(0, 12)
        Dim roleId, user As Integer
        Using s As New WCFServiceProvider
            s.channel.EmployeeSave(New Model.HR.Employee With {.EmployeeId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .FirstName = "Nora", .IdNumber = idNo}, UserId)
            ' The registration returns the new user's id as text in RetNote, which is why it goes
            ' through CInt.
            user = CInt(s.channel.EmployeePortalRegister(idNo & "@example.com", idNo).RetNote)
            roleId = s.channel.RoleSave(New Role With {.RoleId = -1, .RoleName = Unique("Auditors")}, UserId)
        End Using
        ' The link control is used without a form: BindData loads the role's links, the user is
        ' added to the bound list, and SaveData writes the list.
        Dim links As New UserRoleOUCtl With {.ReferType = UserRoleOUCtl.RefType.Role, .ReferId = roleId}
        links.BindData()
        CType(links.grdData.DataSource, BindingList(Of UserRoleOU)).Add(New UserRoleOU With {.UserId = user})
        links.SaveData()
        Using s As New WCFServiceProvider
            ' Checking for the permission's absence first means the later Contains proves the
            ' grant rather than an earlier state.
            Assert.DoesNotContain(s.channel.PermissionsByUser(1, user), Function(p) p.PermissionCode = "Area_Export")
        End Using
        Dim frm = CType(OpenFromDrawer("SecurityFrm"), SecurityFrm)
        frm.ddlModule.EditValue = 2 ' Areas belong to the common setup module
        Ui.FocusRow(frm.grdView, "PermissionCode", "Area_Export")
        ' Access and the new role, given by its id as text, are set on the focused permission row
        ' before Apply is pressed.
        frm.AccessCtl1.rdoAccess.EditValue = 1
        frm.AccessCtl1.chkRoles.CheckIds(roleId.ToString())
        frm.btnApply.PerformClick()
        frm.Close()
        Using s As New WCFServiceProvider
            Assert.Contains(s.channel.PermissionsByUser(1, user), Function(p) p.PermissionCode = "Area_Export")
        End Using
    End Sub

    ''' <summary>
    ''' A company saved through its form must appear in CompanyListByUser for the user who saved it
    ''' and must carry a non-empty PublicGUID.
    ''' </summary>
    <Fact>
    Public Sub CompanyJob_ANewCompanyGetsItsGuidAndIsOfferedToTheUserWhoSavedIt()
        Dim name = Unique("Second Co")
        ' NewFromList returns the list, and its form is closed straight away.
        NewFromList("Company", Sub(f)
                                   Dim frm = CType(f, CompanyFrm)
                                   frm.CorporateProfileCtrl1.txtCorporateName.Text = name
                                   frm.CorporateProfileCtrl1.txtPhoneNo.Text = "22334455"
                                   frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                               End Sub).ParentForm.Close()
        Using s As New WCFServiceProvider
            Dim c = s.channel.CompanyListByUser(UserId).Single(Function(x) x.CompanyName = name)
            Assert.False(String.IsNullOrEmpty(s.channel.CompanyRow(c.CompanyId, 1, False, False).PublicGUID))
        End Using
    End Sub

    ''' <summary>
    ''' A saved company is reopened, Save and New is used, and a second company is saved. The two
    ''' companies' PublicGUIDs must differ, so the new record does not take over the first one's
    ''' GUID.
    ''' </summary>
    <Fact>
    Public Sub CompanyJob_SaveAndNewFromACompanyGivesTheNextCompanyAGuidOfItsOwn()
        Dim first = Unique("Third Co"), second = Unique("Fourth Co"), id As Integer
        Using s As New WCFServiceProvider
            id = s.channel.CompanyeSave(New Company With {.CompanyId = -1, .LCCurrencyId = 1, .CorporatProfile = New CorporateProfile With {.CorporateName = first, .PhoneNo = "22334455"}}, UserId)
        End Using
        Dim lst As ListCtl = CType(OpenFromDrawer("Company"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, CompanyFrm)
                                                          frm.DetailsBarCtl1.btnSaveNew.PerformClick()
                                                          frm.CorporateProfileCtrl1.txtCorporateName.Text = second
                                                          frm.CorporateProfileCtrl1.txtPhoneNo.Text = "22334455"
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "CompanyId", id)
            ' An error dialog raised during either save would show up in w.Errors and fail the
            ' test here.
            Assert.Empty(w.Errors)
        End Using
        lst.ParentForm.Close()
        Using s As New WCFServiceProvider
            Dim c = s.channel.CompanyListByUser(UserId).Single(Function(x) x.CompanyName = second)
            Assert.NotEqual(s.channel.CompanyRow(id, 1, False, False).PublicGUID, s.channel.CompanyRow(c.CompanyId, 1, False, False).PublicGUID)
        End Using
    End Sub

    ''' <summary>
    ''' One customer is added to the first agent before Save and New starts the second agent. Only
    ''' the first agent may hold a customer, so the next record must start without the earlier
    ''' associations.
    ''' </summary>
    <Fact>
    Public Sub DeliveryAgentJob_SaveAndNewStartsTheNextAgentWithoutThePreviousAgentsCustomers()
        Dim first = Unique("Agent"), second = Unique("Agent")
        Dim lst = NewFromList("DeliveryAgent", Sub(f)
                                                   Dim frm = CType(f, DeliveryAgentFrm)
                                                   frm.txtName.Text = first
                                                   ' The first entry of lstFrom is selected and then
                                                   ' added to the agent.
                                                   frm.AssociateCtrl1.lstFrom.SelectedIndex = 0
                                                   frm.AssociateCtrl1.btnAdd.PerformClick()
                                                   frm.DetailsBarCtl1.btnSaveNew.PerformClick()
                                                   frm.txtName.Text = second
                                                   frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                               End Sub)
        ' This finds an agent's id by focusing the row that has its name.
        Dim agent = Function(name As String) CInt(lst.grdView.GetRowCellValue(Ui.FocusRow(lst.grdView, "AgentName", name), "AgentId"))
        Dim firstId = agent(first), secondId = agent(second)
        lst.ParentForm.Close()
        Using s As New WCFServiceProvider
            Assert.Single(s.channel.AssociateList(AssociateType.Customer, firstId, True))
            Assert.Empty(s.channel.AssociateList(AssociateType.Customer, secondId, True))
        End Using
    End Sub

    ''' <summary>
    ''' Two areas of one new country are saved under different governorates. The licence form's area
    ''' picker must offer only its governorate's area, while the company form's picker must offer
    ''' every area of the country.
    ''' </summary>
    <Fact>
    Public Sub AreaPickers_ALicenceOffersTheAreasOfItsGovernorateAndACompanyThoseOfItsCountry()
        Dim salmiya = Unique("Salmiya"), sharq = Unique("Sharq"), countryId As Integer
        Using s As New WCFServiceProvider
            countryId = s.channel.CountrySave(New Country With {.CountryId = -1, .CountryName = Unique("Kuwait")}, UserId)
            ' The seeded governorates Capital (1) and Hawalli (2).
            s.channel.AreaSave(New Area With {.AreaId = -1, .AreaName = salmiya, .CountryId = countryId, .GovernateId = 2}, UserId)
            s.channel.AreaSave(New Area With {.AreaId = -1, .AreaName = sharq, .CountryId = countryId, .GovernateId = 1}, UserId)
        End Using
        ' This reads the names a lookup editor offers from its data source as it stands at that
        ' moment.
        Dim offered = Function(ddl As DevExpress.XtraEditors.LookUpEdit) CType(ddl.Properties.DataSource, List(Of Lookup)).Select(Function(l) l.LookupName).ToList()
        NewFromList("CompanyLicense", Sub(f)
                                          Dim frm = CType(f, CompanyLicenseFrm)
                                          frm.ddlGovernate.EditValue = 2
                                          Assert.Contains(salmiya, offered(frm.ddlArea))
                                          Assert.DoesNotContain(sharq, offered(frm.ddlArea))
                                          frm.Close()
                                      End Sub).ParentForm.Close()
        NewFromList("Company", Sub(f)
                                   Dim ctl = CType(f, CompanyFrm).CorporateProfileCtrl1
                                   ctl.ddlCountry.EditValue = countryId
                                   ' Assert.Equal compares in order, so the area saved first is
                                   ' expected first.
                                   Assert.Equal({salmiya, sharq}, offered(ctl.ddlArea))
                                   f.Close()
                               End Sub).ParentForm.Close()
    End Sub

    <Fact>
    Public Sub EmailValidationJob_ListsTheProspectsEmailsAndSavesTheirStatus()
        ' The address has no @, so it can only fail on syntax.
        Dim email = "huda.at." & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim id As Integer
        Using s As New WCFServiceProvider
            id = s.channel.ProspectSave(New Model.CRM.Prospect With {.ProspectId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .ProspectName = "Huda", .Email = email}, UserId)
        End Using
        Dim frm = CType(OpenFromDrawer("EmailValidationFrm"), EmailValidationFrm)
        Using w As New DialogWatcher
            frm.btnRefresh.PerformClick()
            ' Only this address is checked: the others' domains would be looked up on the network.
            For Each row In CType(frm.grdData.DataSource, List(Of EmailValidation))
                ' Marking a row IsValidated leaves it out of the run, so only the new prospect's
                ' address is left to check.
                row.IsValidated = row.Email <> email
            Next
            ' Stop follows Start at once; the test expects the syntax result of the one open row
            ' to be recorded by then and written by Save.
            frm.btnStart.PerformClick()
            frm.btnStop.PerformClick()
            frm.btnSave.PerformClick()
        End Using
        frm.Close()
        Using s As New WCFServiceProvider
            Assert.Equal(CInt(EmailValidator.EmailValidationResult.InvalidSyntax), s.channel.ProspectRow(id).EmailValidationStatusId)
        End Using
    End Sub

    ''' <summary>
    ''' A ticket with one comment must get TK- followed by its id padded to five digits (id 42 gives
    ''' TK-00042) and must keep its comment.
    ''' </summary>
    <Fact>
    Public Sub TicketJob_ANewTicketGetsANumberAndKeepsItsComment()
        Dim subject = Unique("Printer jams")
        Dim lst = NewFromList("Ticket", Sub(f)
                                            Dim frm = CType(f, TicketFrm)
                                            frm.txtSubject.Text = subject
                                            ' The comments tab is selected before the comment is
                                            ' typed and added.
                                            frm.XtraTabControl1.SelectedTabPage = frm.tabComments
                                            frm.txtComment.Text = "Paper tray checked"
                                            frm.btnAddComment.PerformClick()
                                            frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                        End Sub)
        Dim id = CInt(lst.grdView.GetRowCellValue(Ui.FocusRow(lst.grdView, "Subject", subject), "TicketId"))
        lst.ParentForm.Close()
        Using s As New WCFServiceProvider
            Dim t = s.channel.TicketRow(id, False)
            Assert.Equal("TK-" & id.ToString("00000"), t.TicketNo)
            Assert.Equal("Paper tray checked", t.Comments.Single().CommentText)
        End Using
    End Sub

    ''' <summary>
    ''' A new appointment week must show seven day rows, and one slot added on the first row must be
    ''' stored on weekday 1.
    ''' </summary>
    <Fact>
    Public Sub AppointmentWeekJob_ANewWeekHasItsSevenDaysAndKeepsASlot()
        Dim name = Unique("Summer week")
        Dim days As Integer = 0
        Dim lst = NewFromList("AppointmentWeek", Sub(f)
                                                     Dim frm = CType(f, AppointmentWeekFrm)
                                                     frm.txtName.Text = name
                                                     days = frm.grdvDays.DataRowCount
                                                     ' Focusing row 0 makes btnAdd add the slot to that
                                                     ' day.
                                                     frm.grdvDays.FocusedRowHandle = 0
                                                     frm.btnAdd.PerformClick()
                                                     frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                 End Sub)
        Dim id = CInt(lst.grdView.GetRowCellValue(Ui.FocusRow(lst.grdView, "WeekName", name), "AppointmentWeekId"))
        lst.ParentForm.Close()
        Assert.Equal(7, days)
        Using s As New WCFServiceProvider
            Assert.Single(s.channel.AppointmentWeekRow(id).lstDays.First(Function(d) d.WeekDayId = 1).lstSlots)
        End Using
    End Sub

End Class

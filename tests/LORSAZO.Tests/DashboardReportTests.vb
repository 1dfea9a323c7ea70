Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraBars.Docking2010.Views.Widget
Imports LORSAZO
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference

''' <summary>
''' Dashboards opened inside the main window, ad-hoc report lines, a new report template's design, and the notifications
''' centre opening each record's own form.
''' </summary>
<Collection("Server")>
Public Class DashboardReportTests

    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>The dashboard of that name, chosen in the drawer's dashboard selection: the window it opens in the main window.</summary>
    Private Shared Function OpenDashboard(Name As String) As DashboardFrm
        ' The chooser opens the chosen dashboard as a child of the main window. Single expects
        ' exactly one dashboard window to be open, so each test closes its own.
        Dim chooser = CType(Ui.OpenFromDrawer("DashboardChangeFrm"), DashboardChangeFrm)
        Ui.FocusRow(chooser.grdvDash, "DashboardName", Name)
        chooser.btnOK.PerformClick()
        Dim frm = PublicMdl.MDIForm.MdiChildren.OfType(Of DashboardFrm)().Single()
        ' Queued messages are run here, so the widgets are in place before the caller reads them.
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Function Captions(frm As DashboardFrm) As String()
        ' The captions are sorted so that the comparisons don't depend on the order of the
        ' widgets.
        Return frm.wdView.Documents.Cast(Of Document)().Select(Function(d) d.Caption).OrderBy(Function(c) c).ToArray()
    End Function

    ''' <summary>
    ''' A dashboard made with the selection's New (its properties dialog, then a dashboard window in the main window), the
    ''' widgets added through the widget selector, then saved; gives the saved dashboard's id.
    ''' </summary>
    Private Shared Function SavedDashboard(Name As String, OnStartup As Boolean, ParamArray WidgetIds As Integer()) As Integer
        Dim chooser = CType(Ui.OpenFromDrawer("DashboardChangeFrm"), DashboardChangeFrm)
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim props = CType(f, DashboardDetailsFrm)
                                                          ' The properties dialog of a new dashboard must
                                                          ' already name the current user.
                                                          Assert.Equal(PublicMdl.CurrentUser.UserId, CInt(props.qbUser.EditValue))
                                                          props.txtName.Text = Name
                                                          props.chkShowOnStartup.Checked = OnStartup
                                                          props.btnOK.PerformClick()
                                                      End Sub}
            chooser.btnNew.PerformClick()
        End Using
        ' The new dashboard window is found by its caption, which is the name typed in.
        Dim frm = PublicMdl.MDIForm.MdiChildren.OfType(Of DashboardFrm)().Single(Function(d) d.Text = Name)
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim sel = CType(f, WidgetSelectorFrm)
                                                          For Each id In WidgetIds
                                                              ' Each widget's row is focused by its id and then
                                                              ' selected, so the selector returns all of the ids
                                                              ' at once.
                                                              sel.grdvWidgets.SelectRow(Ui.FocusRow(sel.grdvWidgets, "WidgetId", id))
                                                          Next
                                                          sel.btnOK.PerformClick()
                                                      End Sub}
            frm.btnAddWidget.PerformClick()
        End Using
        Using w As New DialogWatcher
            frm.btnSave.PerformClick()
        End Using
        frm.Close()
        ' The saved id is read from the form's object after the form is closed.
        Return frm.obj.DashboardId
    End Function

    <Fact>
    Public Sub DashboardJob_OpenedInTheMainWindow_AClosedWidgetStaysClosed()
        Dim name = Ui.Unique("Sales board")
        ' Widgets 2 and 4 show the captions "Areas" and "Exchange Rates List", as the next
        ' assertion expects.
        SavedDashboard(name, False, 2, 4)
        Dim frm = OpenDashboard(name)
        Assert.True(frm.Visible)
        Assert.Equal({"Areas", "Exchange Rates List"}, Captions(frm))
        ' The close button on the header of the Areas widget, then Save.
        Dim areas = frm.wdView.Documents.Cast(Of Document)().Single(Function(d) d.Caption = "Areas")
        ' The widget's close button is reached through its named header and button controls, and
        ' it is found by its "×" text.
        Dim header = areas.Control.Parent.Controls("header")
        header.Controls("buttons").Controls.OfType(Of Button)().Single(Function(b) b.Text = "×").PerformClick()
        Assert.Equal({"Exchange Rates List"}, Captions(frm))
        Using w As New DialogWatcher
            frm.btnSave.PerformClick()
        End Using
        frm.Close()

        ' Reopening from the chooser shows that the closed widget was saved as removed.
        frm = OpenDashboard(name)
        Assert.Equal({"Exchange Rates List"}, Captions(frm))
        frm.Close()
    End Sub

    <Fact>
    Public Sub DashboardShownOnStartup_OpensWithTheMainWindow()
        Dim name = Ui.Unique("Start board")
        Dim id = SavedDashboard(name, True, 4)
        Dim main As New SMARTMDIFrm
        Try
            main.Show()
            ' The new main window must open exactly this one dashboard, so no other dashboard may
            ' be marked for startup.
            Assert.Equal({name}, main.MdiChildren.OfType(Of DashboardFrm)().Select(Function(d) d.Text).ToArray())
        Finally
            main.Close()
            ' Not on startup any more, for the main windows that other tests open.
            Using s As New WCFServiceProvider
                ' The dashboard is reset on the server even when the assertion fails.
                Dim d = s.channel.DashboardRow(id)
                d.OnStartup = False
                s.channel.DashboardSave(d, PublicMdl.CurrentUser.UserId)
            End Using
        End Try
    End Sub

    <Fact>
    Public Sub AdhocJob_TwoColumnsSavedAndReopened()
        Dim name = Ui.Unique("Areas by name")
        Dim frm = CType(Ui.OpenFromDrawer("AdhocFrm"), AdhocFrm)
        frm.txtName.Text = name
        frm.txtSQLStatement.SQLText = "SELECT AreaId, AreaName FROM Area"
        ' The grid control behind the column view is the single DataGridView inside grdColumns. It
        ' is used to click its new-item row below.
        Dim grid = frm.grdColumns.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.OfType(Of DataGridView)()).Single()
        ' The first line from a key in the empty grid, the second typed in the new-item row.
        Ui.PressGridKey(frm.grdvColumns, Keys.Insert)
        frm.grdvColumns.SetRowCellValue(0, "FieldName", "AreaId")
        frm.grdvColumns.SetRowCellValue(0, "FieldCaption", "Id")
        ' A left click on the last row, the new-item row, is raised through the protected method.
        ' This starts row 1 for the second column.
        GetType(DataGridView).GetMethod("OnCellMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid,
            {New DataGridViewCellMouseEventArgs(0, grid.RowCount - 1, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))})
        frm.grdvColumns.SetRowCellValue(1, "FieldName", "AreaName")
        frm.grdvColumns.SetRowCellValue(1, "FieldCaption", "Area")
        ' The Save button must be visible for this new report before it is clicked.
        Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, frm.DetailsBarCtl1.btnSave.Visibility)
        Using w As New DialogWatcher
            frm.DetailsBarCtl1.btnSave.PerformClick()
        End Using
        ' After the save, the form's record id holds the new report's id, and that id must be
        ' above zero.
        Dim id = frm._RecordId
        frm.Close()
        Assert.True(id > 0)

        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim again = CType(f, AdhocFrm)
                                                          Assert.Equal(name, again.txtName.Text)
                                                          ' Each column is read back as
                                                          ' "FieldName|FieldCaption". For example, the first
                                                          ' row must give "AreaId|Id".
                                                          Assert.Equal({"AreaId|Id", "AreaName|Area"}, Enumerable.Range(0, again.grdvColumns.DataRowCount).Select(
                                                              Function(h) again.grdvColumns.GetRowCellValue(h, "FieldName") & "|" & again.grdvColumns.GetRowCellValue(h, "FieldCaption")).ToArray())
                                                          f.Close()
                                                      End Sub}
            ' A new form given the saved id loads the report, and the watcher's handler checks and
            ' closes it.
            Call New AdhocFrm With {._RecordId = id}.ShowDialog()
        End Using
    End Sub

    <Fact>
    Public Sub ContractTemplate_NewTemplateIsDesignedFromAnEmptyDefinitionAndKept()
        ' This gives a file name such as "hrContract" plus six hex digits plus "Rpt", so each run
        ' designs a new template.
        Dim file = "hrContract" & Guid.NewGuid().ToString("N").Substring(0, 6) & "Rpt"
        Dim lst = CType(Ui.OpenFromDrawer("ContractTemplate"), ListFrm).ListCtl1
        ' The same handler drives both windows. The watcher runs the handler after its tick, so it
        ' also catches the designer that Design opens.
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          If TypeOf f Is ContractTemplateFrm Then
                                                              Dim frm = CType(f, ContractTemplateFrm)
                                                              frm.txtName.Text = "Employment contract"
                                                              frm.txtFileName.Text = file
                                                              frm.btnDesign.PerformClick()
                                                              f.Close()
                                                          Else
                                                              ' The designer: an empty page, given a text, then saved.
                                                              Dim txt = f.Controls(0).Controls.OfType(Of TextBox)().Single()
                                                              ' The empty definition holds a report page and no
                                                              ' text objects.
                                                              Assert.Contains("<ReportPage", txt.Text)
                                                              Assert.DoesNotContain("TextObject", txt.Text)
                                                              ' The page is renamed from Page1 to Contract as the
                                                              ' marker that is looked for in the stored
                                                              ' definition.
                                                              txt.Text = txt.Text.Replace("<ReportPage Name=""Page1""", "<ReportPage Name=""Contract""")
                                                              f.Controls(0).Controls.OfType(Of ToolStrip)().Single().Items.Cast(Of ToolStripItem)().First(Function(b) b.Text = "Save").PerformClick()
                                                              f.Close()
                                                          End If
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        lst.ParentForm.Close()
        ' The definition stored under the file name is decoded as UTF-8 and must carry the renamed
        ' page.
        Assert.Contains("Name=""Contract""", Text.Encoding.UTF8.GetString(FReport.GetReportBytesForDesign(file, "")))
    End Sub

    ''' <summary>The notifications centre from the main window's bar button, on the tab of the plan; the row of RefId double-clicked.</summary>
    Private Shared Sub OpenNotification(Plan As Func(Of NotificationReportFrm, DevExpress.XtraTab.XtraTabPage), RefId As Integer, Handler As Action(Of Form))
        ' The forms open beforehand are kept so that the notifications window opened by the button
        ' can be told apart.
        Dim before = Application.OpenForms.Cast(Of Form).ToList()
        PublicMdl.MDIForm.btnNotifications.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of NotificationReportFrm)().First(Function(f) Not before.Contains(f))
        frm.tabControl.SelectedTabPage = Plan(frm)
        ' The tab control's Click is raised through the protected method because choosing a page
        ' in code raises no Click.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.tabControl, {EventArgs.Empty})
        Using w As New DialogWatcher With {.Handler = Handler}
            ' The row must be in the grid before it is double-clicked. Otherwise the handler would
            ' never run.
            Assert.True(Ui.FocusRow(frm.grdView, "RefId", RefId) >= 0)
            Ui.DoubleClickRow(frm.grdView, "RefId", RefId)
        End Using
        frm.Close()
    End Sub

    <Fact>
    Public Sub Notification_DoubleClickedOpensTheEmployee()
        Dim company = PublicMdl.CurrentUser.CurrentCompany.CompanyId
        Dim id As Integer
        Dim idNo = Ui.Unique("ID")
        Using s As New WCFServiceProvider
            Dim ou = s.channel.OUSave(New OU With {.OUId = -1, .OUName = Ui.Unique("Unit"), .CompanyId = company, .IsActive = True}, PublicMdl.CurrentUser.UserId)
            Dim pos = s.channel.PositionSave(New Position With {.PositionId = -1, .PositionName = "Officer", .CompanyId = company}, PublicMdl.CurrentUser.UserId)
            ' An ID expiry ten days ahead is meant to bring the employee into the ID expiry tab.
            id = s.channel.EmployeeSave(New Employee With {.EmployeeId = -1, .CompanyId = company, .FirstName = "Sara", .OUId = ou, .PositionId = pos,
                .IdNumber = idNo, .IdExpiryDate = Today.AddDays(10)}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim opened As String = ""
        OpenNotification(Function(f) f.tabIdExpiry, id, Sub(f)
                                                              ' The opened employee form's ID number must be the
                                                              ' unique one saved above.
                                                              opened = CType(f, EmployeeFrm).txtIdNumber.Text
                                                              f.Close()
                                                          End Sub)
        Assert.Equal(idNo, opened)
    End Sub

    <Fact>
    Public Sub Notification_PendingInvoiceOpensInTheFormOfItsKind()
        Dim id As Integer
        Using s As New WCFServiceProvider
            ' A purchase invoice dated three days ago is saved to show on the pending tab.
            id = s.channel.InvoiceSave(New Invoice With {.InvoiceId = -1, .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId, .TransTypeId = fnTransType.APInv,
                .InvoiceNo = Ui.Unique("PI"), .InvoiceDate = Today.AddDays(-3)}, PublicMdl.CurrentUser.UserId)
        End Using
        ' The variable starts at a different kind, so a form that was never opened would fail the
        ' assertion.
        Dim opened As fnTransType = fnTransType.SalesInv
        OpenNotification(Function(f) f.tabPendingTrans, id, Sub(f)
                                                                   opened = CType(f, InvoiceFrm).TransType
                                                                   f.Close()
                                                               End Sub)
        Assert.Equal(fnTransType.APInv, opened)
    End Sub

End Class

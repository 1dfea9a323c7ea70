Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraNavBar
Imports LORSAZO
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference

''' <summary>
''' The main window's own parts (favourites, Add New, workspaces, row height, skins) and the system screens
''' reached from it (log tables, job agent).
''' </summary>
<Collection("Server")>
Public Class SystemTests

    ''' <summary>
    ''' A new instance is built for every test, so each test starts behind the licence; the fixture
    ''' argument is unused.
    ''' </summary>
    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    ''' <summary>
    ''' Two log tables are created in turn, and each new node is focused after its save. The second
    ''' table's form must prefill its parent with the first table, and the server must store that
    ''' parent.
    ''' </summary>
    <Fact>
    Public Sub LogTableJob_ASecondNewTableGoesUnderTheFocusedOne()
        Dim tl As TreeListCtl = OpenFromDrawer("LogTable").Controls.OfType(Of TreeListCtl).First()
        ' Random suffixes keep the table names unique from run to run.
        Dim names = {"coArea" & Guid.NewGuid().ToString("N").Substring(0, 6), "coCountry" & Guid.NewGuid().ToString("N").Substring(0, 6)}
        Dim ids As New List(Of Integer)
        For Each name In names
            Using w As New DialogWatcher With {.Handler = Sub(f)
                                                              Dim frm = CType(f, LogTableFrm)
                                                              ' From the second pass on, the parent picker must
                                                              ' already show the first table's name.
                                                              If ids.Count > 0 Then Assert.Equal(names(0), frm.qbParent.QBText)
                                                              frm.txtTableName.Text = name
                                                              frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                          End Sub}
                tl.btnNew.PerformClick()
            End Using
            Dim node = tl.trvList.GetNodeList().Single(Function(n) CStr(n.GetValue("TableName")) = name)
            ids.Add(CInt(node.GetValue("LogTableId")))
            ' Focusing the new node is what makes it the parent for the next New.
            tl.trvList.FocusedNode = node
        Next
        Using s As New WCFServiceProvider
            Assert.Equal(ids(0), s.channel.LogTableRow(ids(1)).ParentId)
        End Using
        tl.ParentForm.Close()
    End Sub

    ''' <summary>
    ''' The entry form's picker opens a list of forms. The handler picks Area there, the entry takes
    ''' the picked form's name, and the saved entry must hold that form and type.
    ''' </summary>
    <Fact>
    Public Sub DrawerBuilder_AnEntryKeepsTheFormPickedInItsFormPickerAndItsType()
        Dim tl As TreeListCtl = OpenFromDrawer("FormDrawer").Controls.OfType(Of TreeListCtl).First()
        Dim name = Unique("My areas")
        Dim picked As String = ""
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          ' The handler is called both for the picker's list
                                                          ' and for the entry form; if no Area row exists, the
                                                          ' list is closed without picking anything.
                                                          If TypeOf f Is ListFrm Then
                                                              Dim qb = CType(f, ListFrm).ListCtl1
                                                              If Ui.FocusRow(qb.grdView, "FormCode", "Area") < 0 Then f.Close() : Return
                                                              qb.btnSelect.PerformClick()
                                                              Return
                                                          End If
                                                          Dim frm = CType(f, FormDrawerFrm)
                                                          frm.qbFormId.QuickBrowse()
                                                          ' The name filled in by the picker is read before
                                                          ' the test's own name overwrites it.
                                                          picked = frm.txtName.Text
                                                          frm.txtName.Text = name
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            tl.btnNew.PerformClick()
            Assert.Empty(w.Errors)
        End Using
        Dim id = CInt(tl.trvList.GetNodeList().Single(Function(n) CStr(n.GetValue("DrawerName")) = name).GetValue("FormDrawerId"))
        tl.ParentForm.Close()
        Assert.Equal("Areas", picked)
        Using s As New WCFServiceProvider
            Dim d = s.channel.FormDrawerRow(id)
            Assert.Equal({121, 1}, {d.FormId, d.TypeId})
        End Using
    End Sub

    ''' <summary>
    ''' Starting and then stopping the service from a new job form must change the status label to
    ''' Running and then to Stopped.
    ''' </summary>
    <Fact>
    Public Sub JobAgent_StatusFollowsStartAndStop()
        Dim lst As ListCtl = CType(OpenFromDrawer("Job"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, JobFrm)
                                                          frm.XtraTabControl1.SelectedTabPage = frm.XtraTabPage1
                                                          frm.btnStart.PerformClick()
                                                          Assert.StartsWith("Running", frm.lblStatus.Text)
                                                          frm.btnStopService.PerformClick()
                                                          Assert.StartsWith("Stopped", frm.lblStatus.Text)
                                                          f.Close()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        lst.ParentForm.Close()
    End Sub

    ''' <summary>
    ''' A stored job is renamed through its form and saved, and its LastSuccessfullRun must come
    ''' back unchanged.
    ''' </summary>
    <Fact>
    Public Sub Job_SavingAStoredJobKeepsItsLastSuccessfulRun()
        Dim lastRun As New Date(2026, 1, 5, 3, 0, 0)
        Dim name = Ui.Unique("Backup")
        Dim id As Integer
        Using s As New WCFServiceProvider
            id = s.channel.JobSave(New Model.Utility.Job With {.JobId = -1, .JobCode = name, .JobName = name, .FreqTypeId = 3, .RecursEvery = "1",
                                   .OccursAt = New TimeSpan(8, 0, 0), .WeekDayId = 1, .LastSuccessfullRun = lastRun}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim lst As ListCtl = CType(OpenFromDrawer("Job"), ListFrm).ListCtl1
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, JobFrm)
                                                          frm.txtJobName.Text = name & " nightly"
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            Ui.DoubleClickRow(lst.grdView, "JobId", id)
        End Using
        lst.ParentForm.Close()
        Using s As New WCFServiceProvider
            Dim j = s.channel.JobRow(id)
            Assert.Equal(name & " nightly", j.JobName)
            Assert.Equal(lastRun, j.LastSuccessfullRun)
        End Using
    End Sub

    ''' <summary>
    ''' Right-clicks the first point of the navigation bar whose hit the test accepts.
    ''' </summary>
    Private Shared Sub RightClick(nav As NavBarControl, Where As Func(Of NavBarHitInfo, Boolean))
        ' This scans y from 0 to Height-1 at x = 10 and takes the first point whose hit info the
        ' predicate accepts; First throws if no point matches.
        Dim y = Enumerable.Range(0, nav.Height).First(Function(i) Where(nav.CalcHitInfo(New Point(10, i))))
        ' OnMouseClick is protected on Control, so reflection is used to deliver a right click at
        ' the point found.
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(nav, {New MouseEventArgs(MouseButtons.Right, 1, 10, y, 0)})
    End Sub

    ''' <summary>
    ''' A separator is added through the group caption's context menu and removed through the
    ''' separator's own context menu.
    ''' </summary>
    <Fact>
    Public Sub FavouritesGroup_ASeparatorIsAddedAndRemoved()
        Dim mdi As SMARTMDIFrm = PublicMdl.MDIForm
        Dim grp = mdi.navBarTransactions
        mdi.NavBarControl1.ActiveGroup = grp
        ' The group is made active first so that its caption can be hit.
        RightClick(mdi.NavBarControl1, Function(h) h.InGroupCaption AndAlso h.Group Is grp)
        mdi.btnAddSeparator.PerformClick()
        Assert.IsType(Of NavBarSeparatorItem)(grp.ItemLinks.Last().Item)
        RightClick(mdi.NavBarControl1, Function(h) h.InLink AndAlso TypeOf h.Link.Item Is NavBarSeparatorItem)
        mdi.btnRemove.PerformClick()
        Assert.DoesNotContain(grp.ItemLinks, Function(l) TypeOf l.Item Is NavBarSeparatorItem)
    End Sub

    ''' <summary>
    ''' The Area drawer entry is added to Add New and then removed in the customize form, after
    ''' which it must be gone from the menu.
    ''' </summary>
    <Fact>
    Public Sub AddNewCustomization_ARemovedShortcutLeavesTheAddNewMenu()
        Dim mdi As SMARTMDIFrm = PublicMdl.MDIForm
        mdi.trvDrawer.FocusedNode = mdi.trvDrawer.GetNodeList().First(Function(n) CStr(n.GetValue("FormCode")) = "Area")
        mdi.btnAddtoAddNew.PerformClick()
        ' Menu entries are matched by their Tag, which holds the FormCode.
        Assert.Contains(mdi.btnAddNew.LinksPersistInfo, Function(l) CStr(l.Item.Tag) = "Area")
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, FavoriteCustomizeFrm)
                                                          RightClick(frm.NavBarControl1, Function(h) h.InLink AndAlso CStr(h.Link.Item.Tag) = "Area")
                                                          frm.btnRemove.PerformClick()
                                                          f.Close()
                                                      End Sub}
            mdi.BarButtonItem1.PerformClick()
        End Using
        Assert.DoesNotContain(mdi.btnAddNew.LinksPersistInfo, Function(l) CStr(l.Item.Tag) = "Area")
    End Sub

    ''' <summary>
    ''' A workspace is saved to a temp file with the drawer 320 wide, the drawer is narrowed to 200,
    ''' and the file is loaded back. The width must return to 320, and the file must be listed under
    ''' its name without extension.
    ''' </summary>
    <Fact>
    Public Sub Workspace_SavedAndLoadedBackRestoresTheDrawerWidth()
        Dim mdi As SMARTMDIFrm = PublicMdl.MDIForm
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "ws" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".xml")
        Dim Click = Sub(Caption As String) mdi.BarWorkspaceMenuItem1.LinksPersistInfo.First(Function(l) l.Item.Caption = Caption).Item.PerformClick()
        mdi.NavBarControl1.Width = 320
        Using w As New DialogWatcher With {.SaveAs = file}
            Click("Save Workspace As...")
        End Using
        mdi.NavBarControl1.Width = 200
        Using w As New DialogWatcher With {.Choose = file}
            Click("Load Workspace...")
        End Using
        Assert.Equal(320, mdi.NavBarControl1.Width)
        Assert.Contains(mdi.BarWorkspaceMenuItem2.LinksPersistInfo, Function(l) l.Item.Caption = IO.Path.GetFileNameWithoutExtension(file))
        IO.File.Delete(file)
    End Sub

    ''' <summary>
    ''' Row height 30 and icon size 24 are set through the dialog; the drawer images and a list
    ''' opened afterwards must use them.
    ''' </summary>
    <Fact>
    Public Sub RowHeight_ReachesTheListsAndTheDrawerIcons()
        Dim mdi As SMARTMDIFrm = PublicMdl.MDIForm
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, RowHeightFrm)
                                                          frm.txtRowHeight.Value = 30
                                                          frm.txtIconSize.Value = 24
                                                          frm.btnOK.PerformClick()
                                                      End Sub}
            mdi.btnRowHeight.PerformClick()
        End Using
        ' Finally writes the two registry values back so that later tests do not inherit 30 and
        ' 24.
        Try
            Assert.Equal(New Size(24, 24), mdi.svgDrawer.ImageSize)
            Dim lst As ListCtl = CType(OpenFromDrawer("Area"), ListFrm).ListCtl1
            Assert.Equal(30, lst.grdView.RowHeight)
            lst.ParentForm.Close()
        Finally
            Reg.Set("ListRowHeight", "-1")
            Reg.Set("DrawerIconSize", "16")
        End Try
    End Sub

    ''' <summary>
    ''' Picking a skin from its menu must store that skin's caption under SkinName.
    ''' </summary>
    <Fact>
    Public Sub Skin_PickedFromTheSkinMenuIsKept()
        Dim mdi As SMARTMDIFrm = PublicMdl.MDIForm
        mdi.btnSkin.LinksPersistInfo.First(Function(l) l.Item.Caption = "Office 2019 Black").Item.PerformClick()
        Assert.Equal("Office 2019 Black", Reg.Get("SkinName"))
    End Sub

End Class

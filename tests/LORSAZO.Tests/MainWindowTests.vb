Imports System.Windows.Forms
Imports LORSAZO
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Utility

''' <summary>
''' The spine of every job, from the main window: the drawer opens a list, the list opens the details form,
''' the details bar saves, the list deletes and restores, and a quick-browse field picks a record.
''' </summary>
<Collection("Server")>
Public Class MainWindowTests

    ''' <summary>
    ''' xUnit builds a new instance of the test class for each test, so this constructor runs ahead
    ''' of every test in the class.
    ''' </summary>
    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    <Fact>
    Public Sub AreaJob_DrawerListDetailsFormSaveEditDeleteRestore()
        ' The country is saved through the server first so the area form's country list can offer
        ' it; -1 marks a new record, and CountrySave's return is used as the new id.
        Dim CountryId As Integer
        Using s As New WCFReference.WCFServiceProvider
            CountryId = s.channel.CountrySave(New Country With {.CountryId = -1, .CountryName = "Kuwait"}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim lst As ListCtl = CType(OpenFromDrawer("Area"), ListFrm).ListCtl1
        ' A random eight-character suffix keeps the name apart from areas left by earlier runs, so
        ' the FocusRow lookups by name match this run's area.
        Dim name As String = "Area " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, AreaFrm)
                                                          frm.txtName.Text = name
                                                          ' Setting the combo by id and then expecting
                                                          ' "Kuwait" as its Text checks that the form turns
                                                          ' the id into the country's name.
                                                          frm.ddlCountry.EditValue = CountryId
                                                          Assert.Equal("Kuwait", frm.ddlCountry.Text)
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            lst.btnNew.PerformClick()
        End Using
        Dim h As Integer = Ui.FocusRow(lst.grdView, "AreaName", name)
        Assert.True(h >= 0)
        ' The new AreaId comes from the grid row found by name, and the server's stored row for it
        ' must carry the chosen country.
        Dim id As Integer = CInt(lst.grdView.GetRowCellValue(h, "AreaId"))
        Using s As New WCFReference.WCFServiceProvider
            Assert.Equal(CountryId, s.channel.AreaRow(id).CountryId)
        End Using

        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim frm = CType(f, AreaFrm)
                                                          Assert.Equal(name, frm.txtName.Text)
                                                          frm.txtName.Text = name & " edited"
                                                          frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                      End Sub}
            ' Double-clicking the row opens the same form on the saved record, and the handler
            ' first checks that it loaded the saved name.
            Ui.DoubleClickRow(lst.grdView, "AreaId", id)
        End Using
        Assert.True(Ui.FocusRow(lst.grdView, "AreaName", name & " edited") >= 0)

        ' Both the delete and the restore below run inside this watcher, which is given Yes as its
        ' answer.
        Using w As New DialogWatcher With {.Answer = DialogResult.Yes}
            lst.btnDelete.PerformClick()
            ' The deleted row drops out of the list, so looking up its id is expected to give -1.
            Assert.Equal(-1, Ui.FocusRow(lst.grdView, "AreaId", id))
            ' Showing deleted rows brings the area back into the grid, where it is focused so that
            ' btnRestore acts on it.
            lst.chkWithDeleted.Checked = True
            Ui.FocusRow(lst.grdView, "AreaId", id)
            lst.btnRestore.PerformClick()
        End Using
        lst.chkWithDeleted.Checked = False
        Assert.True(Ui.FocusRow(lst.grdView, "AreaId", id) >= 0)
        lst.ParentForm.Close()
    End Sub

    <Fact>
    Public Sub QuickBrowseField_PicksARecordFromItsList()
        Dim id As Integer
        Using s As New WCFReference.WCFServiceProvider
            id = s.channel.AreaSave(New Area With {.AreaId = -1, .AreaName = "Picked area"}, PublicMdl.CurrentUser.UserId)
        End Using
        Dim qb As New QBrowseFieldCtrl With {.QBType = ListType.Area}
        Using w As New DialogWatcher With {.Handler = Sub(f)
                                                          Dim lst = CType(f, ListFrm).ListCtl1
                                                          Ui.FocusRow(lst.grdView, "AreaId", id)
                                                          lst.btnSelect.PerformClick()
                                                      End Sub}
            qb.QuickBrowse()
        End Using
        ' After btnSelect the field carries the picked row's id as EditValue and that row's name
        ' as QBText.
        Assert.Equal(id, qb.EditValue)
        Assert.Equal("Picked area", qb.QBText)
    End Sub

    <Fact>
    Public Sub EveryDrawerEntryInTheBuildOpensItsListOrForm()
        Dim mdi As SMARTMDIFrm = PublicMdl.MDIForm
        Dim build = GetType(SMARTMDIFrm).Assembly
        Dim failed As New List(Of String)
        For Each node In mdi.trvDrawer.GetNodeList()
            Dim entry = CType(mdi.trvDrawer.GetDataRecordByNode(node), utForm)
            If String.IsNullOrEmpty(entry.FormCode) Then Continue For
            ' Codes that are neither a list type nor a type named LORSAZO.<code> in the main
            ' window's assembly are skipped; GetType(name, False, True) returns Nothing instead of
            ' throwing and ignores case.
            If FormsHelper.GetListType(entry.FormCode) = ListType.enuNone AndAlso build.GetType("LORSAZO." & entry.FormCode, False, True) Is Nothing Then Continue For
            ' Forms already open are captured first, so only the forms this node opened are
            ' counted and closed.
            Dim before = Application.OpenForms.Cast(Of Form).ToList()
            Using w As New DialogWatcher
                Try
                    mdi.trvDrawer.FocusedNode = node
                    Ui.PressKey(mdi.trvDrawer, Keys.Enter)
                    Dim opened = Application.OpenForms.Cast(Of Form).Where(Function(f) Not before.Contains(f)).ToList()
                    ' An entry passes if it opened a form or if the watcher's Closed list is not
                    ' empty, as when it shows only a message.
                    If opened.Count = 0 AndAlso w.Closed.Count = 0 Then failed.Add(entry.FormCode & ": nothing opened")
                    For Each f In opened
                        f.Close()
                    Next
                    w.Dispose()
                    ' Once the main window is gone the remaining nodes can't be reached through
                    ' it, so the loop stops after recording this entry.
                    If mdi.IsDisposed OrElse Not mdi.Visible Then failed.Add(entry.FormCode & ": the main window closed") : Exit For
                Catch ex As Exception
                    ' Exceptions are collected rather than rethrown, so one failing entry doesn't
                    ' hide the others; the assertion message lists every failure, one per line.
                    failed.Add(entry.FormCode & ": " & ex.Message)
                End Try
            End Using
        Next
        Assert.True(failed.Count = 0, String.Join(Environment.NewLine, failed))
    End Sub

End Class

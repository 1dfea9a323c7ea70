Imports System.Windows.Forms
Imports LORSAZO
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference

''' <summary>
''' System screens from the main window: the log tables' tree.
''' </summary>
<Collection("Server")>
Public Class SystemTests

    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence()
    End Sub

    <Fact>
    Public Sub LogTableJob_ASecondNewTableGoesUnderTheFocusedOne()
        Dim tl As TreeListCtl = OpenFromDrawer("LogTable").Controls.OfType(Of TreeListCtl).First()
        Dim names = {"coArea" & Guid.NewGuid().ToString("N").Substring(0, 6), "coCountry" & Guid.NewGuid().ToString("N").Substring(0, 6)}
        Dim ids As New List(Of Integer)
        For Each name In names
            Using w As New DialogWatcher With {.Handler = Sub(f)
                                                              Dim frm = CType(f, LogTableFrm)
                                                              If ids.Count > 0 Then Assert.Equal(names(0), frm.qbParent.QBText)
                                                              frm.txtTableName.Text = name
                                                              frm.DetailsBarCtl1.btnSaveClose.PerformClick()
                                                          End Sub}
                tl.btnNew.PerformClick()
            End Using
            Dim node = tl.trvList.GetNodeList().Single(Function(n) CStr(n.GetValue("TableName")) = name)
            ids.Add(CInt(node.GetValue("LogTableId")))
            tl.trvList.FocusedNode = node
        Next
        Using s As New WCFServiceProvider
            Assert.Equal(ids(0), s.channel.LogTableRow(ids(1)).ParentId)
        End Using
        tl.ParentForm.Close()
    End Sub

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

End Class

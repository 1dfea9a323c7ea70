' Searches vouchers by text through the WCF service and returns the chosen record's id in VhrId,
' closing with DialogResult OK. A search starts from the Find button or from Enter in the search
' box. One hit is selected and the form closes at once. No hits, or more than 100, only show a
' message. Otherwise the hits fill the grid, where Select, Enter or a double-click takes the
' focused row.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model
Public Class VoucherFindFrm
    ''' <summary>
    ''' Stays -1 until a record is picked, so callers should read it only after an OK result.
    ''' </summary>
    Public VhrId As Integer = -1
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        btnCancel.SetRes("Cancel")
        btnSelect.SetRes("Select")
        btnFind.SetRes("Find")
        colRecordName.SetRes("VhrNo")
        colDescription.SetRes("Note")
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        QuickSearch(txtSearch.Text)
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            QuickSearch(txtSearch.Text)
        ElseIf e.KeyCode = Keys.Down Then
            ' Down arrow hands focus to the grid so results can be browsed by keyboard.
            grdList.Focus()
        End If
    End Sub

    Private Sub QuickSearch(ByVal SearchText As String)
        Try
            ' Empty text returns without calling the service.
            If SearchText = "" Then Exit Sub
            Dim UDFName = "fnVhr"
            Using svc As New WCFReference.WCFServiceProvider
                Dim QSs = svc.channel.QuickSearch(PublicMdl.CurrentUser.CurrentCompany.CompanyId,
                                                         PublicMdl.CurrentUser.UserId, UDFName, SearchText)
                ' Cases are tested in order: 1 hit selects at once, 101 hits only warn and leave
                ' the grid unchanged, and 2 to 100 (including exactly 100) fill the grid.
                Select Case QSs.Count
                    Case 0
                        XtraMessageBox.Show(Res.GetRes("NoResultFound"), Me.ProductName,
                                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case 1
                        Me.VhrId = QSs(0).RecordId
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    Case Is > 100
                        XtraMessageBox.Show(Res.GetRes("MoreThan100"), Me.ProductName,
                                          MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case Else
                        grdList.DataSource = QSs
                        grdList.RefreshDataSource()
                End Select
            End Using
        Catch ex As Exception : SMessage.Show(ex)
        End Try
    End Sub
    Private Sub OpenVoucher()
        Try
            ' With an empty grid nothing is focused, so the form stays open.
            If grdView.GetFocusedRow Is Nothing Then Exit Sub
            ' Grid rows come from the QuickSearch results, so each row is a QuickSearchResult.
            Dim QS As Model.Common.QuickSearchResult = grdView.GetFocusedRow
            Me.VhrId = QS.RecordId
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception : SMessage.Show(ex)
        End Try
    End Sub
    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        OpenVoucher()
    End Sub
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdView.KeyDown
        If e.KeyCode = Keys.Enter Then
            OpenVoucher()
        End If
    End Sub
    Private Sub grdView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdView.DoubleClick
        OpenVoucher()
    End Sub
End Class

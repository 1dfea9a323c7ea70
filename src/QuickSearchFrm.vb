' A modal picker dialog. The caller assigns lstQuickSearch before showing the form, and the grid
' binds to it on load. A double-click, the Select button or Enter copies the focused row's id and
' name into the public fields and closes the dialog with OK.
Imports LORSAZO.Model
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports LORSAZO.WCFInterface
Imports DevExpress.XtraEditors

Public Class QuickSearchFrm
    ''' <summary>
    ''' Filled only when a row is chosen, so the caller should read RecordId and RecordName after
    ''' DialogResult OK.
    ''' </summary>
    Public RecordId As Integer
    Public RecordName As String
    ''' <summary>
    ''' Must be assigned before Load, which binds it and reads its Count.
    ''' </summary>
    Public lstQuickSearch As List(Of Common.QuickSearchResult)

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
    End Sub

    Private Sub LocalizeMe()
        Me.btnCancel.SetRes("Cancel", "")
        Me.btnSelect.SetRes("Select", "")
        Me.colDescription.SetRes("Description", "")
        Me.colRecordName.SetRes("Name", "")
        Me.colRecordId.SetRes("Id", "")
    End Sub

    Private Sub QuickSearFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grdList.DataSource = lstQuickSearch
        lblResult.Text = String.Format(Res.GetRes("XRecordsFound", ""), lstQuickSearch.Count)
    End Sub

    Private Sub grd_DoubleClick(sender As Object, e As EventArgs) Handles grdView.DoubleClick, btnSelect.Click
        Try
            ' With no focused row, such as an empty list, the dialog stays open and RecordId and
            ' RecordName keep their previous values.
            If grdView.GetFocusedRow IsNot Nothing Then
                Dim oSearch As Common.QuickSearchResult = CType(grdView.GetFocusedRow, Common.QuickSearchResult)
                Me.RecordId = oSearch.RecordId
                Me.RecordName = oSearch.RecordName
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grd_KeyDown(sender As Object, e As KeyEventArgs) Handles grdView.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Reuses the select handler, which ignores its arguments.
            grd_DoubleClick(Nothing, Nothing)
        End If
    End Sub


End Class

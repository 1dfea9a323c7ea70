' Shows a leave's future and past leaves in two grids and returns Yes or No as the dialog result,
' so the caller must set obj before the form loads.
Imports DevExpress.XtraGrid.Views.Base

Public Class LeavesInFutureOrPastFrm

  Public IsPast As Boolean = False
  Public obj As Model.HR.Leave

  Public Sub New()
    InitializeComponent()
    LocalizeMe()
    SetRTL(Me)
  End Sub

  Private Sub LocalizeMe()
    colLeaveStatus.SetRes("Status", "")
    colFromDate.SetRes("From", "")
    colToDate.SetRes("To", "")
  End Sub

  Private Sub LeavesInFutureOrPastFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' Each grid has its own status lookup, filled from the same leave-status lookup type and
    ' displayed by LookupName.
    ddlStatus.FillLookup(Model.Common.LookupTypeEnum.LeaveStatus, False, "", "", "LookupName")
    ddlStatus2.FillLookup(Model.Common.LookupTypeEnum.LeaveStatus, False, "", "", "LookupName")

    colFromDate.FormatAsDate()
    colToDate.FormatAsDate()
    colFromDate2.FormatAsDate()
    colToDate2.FormatAsDate()

    grdFutureLeaves.DataSource = obj.LeavesInFuture
    grdPastLeaves.DataSource = obj.LeavesInPast
  End Sub

  Private Sub btnNo_Click(sender As Object, e As EventArgs) Handles btnNo.Click
    ' The caller reads No or Yes as the ShowDialog result.
    DialogResult = DialogResult.No
    Close()
  End Sub

  Private Sub btnYes_Click(sender As Object, e As EventArgs) Handles btnYes.Click
    DialogResult = DialogResult.Yes
    Close()
  End Sub

End Class

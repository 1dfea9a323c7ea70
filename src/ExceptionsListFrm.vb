' Lists logged exceptions for a chosen date range and shows the full message and stack trace of
' whichever grid row is focused. On load the date pickers get a default range and the list is
' bound. The Refresh button rebinds the list with the current picker values. Each list or detail
' fetch opens its own WCF service provider and disposes it once the call returns. Any failure is
' passed to SMessage.Show instead of being rethrown.
Imports LORSAZO.Model.Utility

Public Class ExceptionsListFrm
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        LocalizeMe()

        ' Add any initialization after the InitializeComponent() call.
        Me.SetRTL()
        SplitContainerControl1.SetRTL()
        SplitContainerControl1.Panel1.SetRTL()
        SplitContainerControl1.Panel2.SetRTL()
        SplitContainerControl2.SetRTL()
        SplitContainerControl2.Panel1.SetRTL()
        SplitContainerControl2.Panel2.SetRTL()

    End Sub
    Private Sub LocalizeMe()
        lblFrom.SetRes("From", ":")
        lblTo.SetRes("To", ":")
        btnRefresh.SetRes("Refresh")
        colExceptionId.SetRes("Id")
        colExceptionMessage.SetRes("Exception")
        colExceptionTime.SetRes("DateTime")
        colUserName.SetRes("User")
        colVersionNo.SetRes("VersionNo")
    End Sub

    Private Sub ExceptionsListFrm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        dtpFrom.FormatAsDateTime()
        dtpTo.FormatAsDateTime()
        colExceptionTime.FormatAsDateTime()

        ' The default window runs from 24 hours before now to 2 hours after; at 10:00 it spans
        ' yesterday 10:00 to today 12:00.
        dtpFrom.EditValue = Now.AddDays(-1)
        dtpTo.EditValue = Now.AddHours(2)

        BindList()
    End Sub

    Private Sub BindList()
        Try
            Dim ExceptionList As List(Of utException)

            Using wpProvider As New WCFReference.WCFServiceProvider
                ExceptionList = wpProvider.channel.ExceptionList(CDate(dtpFrom.EditValue), CDate(dtpTo.EditValue), False)
            End Using

            grdList.DataSource = ExceptionList

            ' The XRecordsFound resource is used as a format string that receives the count as its
            ' first argument.
            Me.lblRecords.Caption = String.Format(Res.GetRes("XRecordsFound"), ExceptionList.Count)

        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub BindRow(ByVal ExceptionId As Integer)
        Try
            Dim Exception As utException

            Using wpProvider As New WCFReference.WCFServiceProvider
                ' Details are fetched by id on each focus change rather than taken from the bound
                ' list row.
                Exception = wpProvider.channel.ExceptionRow(ExceptionId)
            End Using

            txtMessage.Text = Exception.ExceptionMessage
            txtTrace.Text = Exception.ExceptionTrace

        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub grdView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        ' With no focused row, or with a group row focused, the detail boxes are cleared so text
        ' from an earlier row does not linger.
        If grdView.GetFocusedRow IsNot Nothing AndAlso Not grdView.IsGroupRow(grdView.FocusedRowHandle) Then
            Dim ExceptionId As Integer = CInt(grdView.GetFocusedRowCellValue(colExceptionId))
            BindRow(ExceptionId)
        Else
            txtMessage.Text = ""
            txtTrace.Text = ""
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRefresh.Click
        ' Rebinding reads the pickers again, so a range the user has edited takes effect here.
        BindList()
    End Sub
End Class

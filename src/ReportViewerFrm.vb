' Previews a FastReport report handed over by FReport, which sets the properties before calling
' Show. On load it titles the window and shows the letterhead button only to users with the
' letterhead modify permission. It also binds the report to the preview control. After a
' letterhead edit the form fetches a fresh prepared report from the stored file name, folder and
' params, and ownsReport decides which reports the form disposes.
Imports DevExpress.XtraEditors
Imports FastReport.Preview
Imports LORSAZO.Model.Common

Public Class ReportViewerFrm
    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because LocalizeMe touches PreviewControl1.
        LocalizeMe()
        SetRTL(Me)
    End Sub
    Private Sub LocalizeMe()
        If CurrentLanguage.LanguageDir = "RTL" Then
            PreviewControl1.RightToLeft = RightToLeft.Yes
        End If
    End Sub
    Public Property ReportFileName() As String
    Public Property ReportFolderName() As String
    Public Property params() As List(Of ReportParameter)

    Public Property ReportTitle() As String
    Public Property rpt() As FastReport.Report
    Public Property IsCustomized() As Boolean
    ' True once rpt holds a report that this form fetched itself and must dispose.
    Private ownsReport As Boolean

    Private Sub FReportViewerFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            Me.Text = _ReportTitle
            ' The title becomes the report's file name with spaces as underscores, e.g. "Sales
            ' Summary" gives "Sales_Summary".
            rpt.FileName = ReportTitle.Replace(" ", "_")
            If UserPermissions.HasPermission(CurrentUser, "coLetterHead_Modify") Then
                btnLetterHeadReport.Visible = True
            End If
            btnSendByEmail.Visible = True
            rpt.Preview = PreviewControl1
            ShowReport()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the FileName and Preview setup so it also works for a report swapped in by the
    ''' letterhead button; IsCustomized chooses between preparing the report and showing prepared
    ''' pages.
    ''' </summary>
    Private Sub ShowReport()

        rpt.FileName = ReportTitle.Replace(" ", "_")
        rpt.Preview = PreviewControl1
        If IsCustomized Then
            rpt.Show()
        Else
            rpt.ShowPrepared(False)
        End If

    End Sub
    Private Sub btnLetterHeadReport_Click(sender As Object, e As EventArgs) Handles btnLetterHeadReport.Click
        Dim LetterHeadId As Integer = -1
        Using ser As New WCFReference.WCFServiceProvider()
            LetterHeadId = ser.channel.LetterHeadIdByReportName(Me.ReportFileName, CurrentUser.CurrentCompany.CompanyId)
        End Using

        ' -1 means no letterhead is linked to this report, and then nothing happens.
        If LetterHeadId <> -1 Then
            If ListHelper.OpenDetailsFormOutOfList(ListType.coLetterHead, LetterHeadId) = Windows.Forms.DialogResult.OK Then
                Dim oldRpt As FastReport.Report = rpt
                rpt = FReport.GetReport(Me.ReportFileName, Me.ReportFolderName, params)
                ShowReport()
                ' The old report is disposed only after the new one is shown, and only if this
                ' form fetched it; a report passed in by the caller is left alone.
                If ownsReport AndAlso oldRpt IsNot Nothing Then oldRpt.Dispose()
                ownsReport = True
            End If
        End If

    End Sub

    Private Sub ReportViewerFrm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If ownsReport AndAlso rpt IsNot Nothing Then rpt.Dispose()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub PreviewControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles PreviewControl1.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    Private Sub btnSendByEmail_Click(sender As Object, e As EventArgs) Handles btnSendByEmail.Click
        Try
            ' The attachment name keeps the title's spaces, e.g. "Sales Summary.pdf";
            ' SendToOutlook reports its own errors.
            FReport.SendToOutlook(rpt, String.Format("{0}.pdf", Me.ReportTitle), "", "", "", "", "")
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub
End Class

' Fetches FastReport reports from the WCF service and sends them to a preview window, a printer,
' an Outlook message or the designer. Show and GetReport receive a report the service has already
' prepared for the current company and user. ShowCustomReport takes a report built by the caller
' and prepares it itself. Design and Designer load the unprepared template. Designer keeps the
' target name and folder in shared fields so the designer's save handler can upload edits back to
' the service.
Imports System.Data.SqlClient
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference
Imports FastReport
Public Class FReport

    Public Enum ReportDestination
        PrintPreview = 0
        PrintToPrinter = 1
        PrintDirectly = 2
    End Enum

    ''' <summary>
    ''' Errors from fetching, titling or printing are shown through SMessage and not rethrown, so
    ''' callers get no failure signal.
    ''' </summary>
    Public Shared Sub Show(FormTitle As String, ReportFilename As String, Optional params As List(Of ReportParameter) = Nothing,
                           Optional dest As ReportDestination = ReportDestination.PrintPreview, Optional ReportFolderName As String = "")

        Try
            Dim Rpt As FastReport.Report

            Rpt = GetReport(ReportFilename, ReportFolderName, params)

            ' Derives a title by dropping the first two characters and every "Rpt": "xxSalesRpt"
            ' gives "SalesRpt", then "Sales". A name shorter than two characters makes Substring
            ' throw, which lands in the Catch.
            If FormTitle = "" Then FormTitle = ReportFilename.Substring(2, Len(ReportFilename) - 2).Replace("Rpt", "")

            Select Case dest
                Case ReportDestination.PrintPreview
                    Dim F As New ReportViewerFrm
                    F.ReportTitle = FormTitle
                    F.rpt = Rpt
                    F.ReportFileName = ReportFilename
                    F.ReportFolderName = ReportFolderName
                    ' File name, folder and params go with the viewer so its letterhead button can
                    ' fetch a fresh copy of the same report.
                    F.params = params
                    F.Show()
                Case ReportDestination.PrintToPrinter
                    Rpt.PrintSettings.ShowDialog = True
                    ' PrintPrepared is used because GetReport loaded already prepared pages;
                    ' ShowDialog alone separates the two print modes.
                    Rpt.PrintPrepared()
                Case ReportDestination.PrintDirectly
                    Rpt.PrintSettings.ShowDialog = False
                    Rpt.PrintPrepared()
            End Select
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Public Shared Sub SendToOutlook(rpt As Report, Optional AttachmentDisplayName As String = "",
                                    Optional Subject As String = "", Optional Body As String = "",
                                    Optional [To] As String = "", Optional CC As String = "", Optional BCC As String = "")

        Try
            ' The report is exported to PDF in memory and handed to SOutlook as an attachment;
            ' failures are reported, not thrown.
            SOutlook.OpenNewMessage(ConvertFastReportToPDFBytes(rpt), Subject, Body, [To], CC, BCC, AttachmentDisplayName)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    Private Shared Function ConvertFastReportToPDFBytes(rpt As Report) As Byte()
        Dim rptPDFStream As New IO.MemoryStream
        Dim PDFExportOptions As New FastReport.Export.Pdf.PDFExport
        rpt.Export(PDFExportOptions, rptPDFStream)
        Return rptPDFStream.ToArray
    End Function

    Public Shared Sub ShowCustomReport(rpt As FastReport.Report, FormTitle As String,
                                       Optional dest As ReportDestination = ReportDestination.PrintPreview)

        Try
            Select Case dest
                Case ReportDestination.PrintPreview
                    Dim F As New ReportViewerFrm
                    F.ReportTitle = FormTitle
                    F.rpt = rpt
                    ' IsCustomized makes the viewer prepare the report itself with Show instead of
                    ' expecting prepared pages.
                    F.IsCustomized = True
                    F.Show()
                ' Both PrintToPrinter and PrintDirectly end up here; only PrintToPrinter shows the print dialog.
                Case Else
                    rpt.PrintSettings.ShowDialog = (dest <> ReportDestination.PrintDirectly)
                    ' Print, unlike PrintPrepared in Show, runs preparation first, since a custom
                    ' report arrives unprepared.
                    rpt.Print()
            End Select
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Opens the template modally and returns the edited bytes on OK, or Nothing on any other
    ''' result; exceptions are not caught here.
    ''' </summary>
    Public Shared Function Design(FormTitle As String, ReportFilename As String, ReportFolderName As String) As Byte()

        Dim report As Byte() = GetReportBytesForDesign(ReportFilename, ReportFolderName)

        Dim stream As New IO.MemoryStream(report)

        Dim F As New ReportDesignerFrm
        F.ReportTitle = FormTitle
        F.ReportStream = stream
        If F.ShowDialog = DialogResult.OK Then
            Return F.ReportStream.ToArray
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Declared WithEvents so assigning env in Designer attaches the CustomSaveDialog handler
    ''' below.
    ''' </summary>
    Private Shared WithEvents env As FastReport.EnvironmentSettings
    Private Shared _ReportFilename As String
    Private Shared _ReportFolderName As String
    Public Shared Sub Designer(ReportFilename As String, ReportFolderName As String)

        ' Set before Design so any save from the designer uploads under this name and folder;
        ' there is one shared pair, so each call replaces the previous target.
        _ReportFilename = ReportFilename
        _ReportFolderName = ReportFolderName

        Dim report As Byte() = GetReportBytesForDesign(ReportFilename, ReportFolderName)

        Dim stream As New IO.MemoryStream(report)
        Dim rpt As New Report
        rpt.Load(stream)

        env = New FastReport.EnvironmentSettings
        env.DesignerSettings.ShowInTaskbar = True
        rpt.Design()
    End Sub

    ''' <summary>
    ''' Handles the designer's save request by serializing the designed report into memory and
    ''' uploading it through SaveFastReport under the name and folder remembered by Designer.
    ''' </summary>
    Private Shared Sub EnvironmentSettings1_CustomSaveDialog(sender As Object, e As FastReport.Design.OpenSaveDialogEventArgs) Handles env.CustomSaveDialog

        Dim Report As New IO.MemoryStream
        e.Designer.Report.Save(Report)
        Using ser As New WCFServiceProvider()
            ser.channel.SaveFastReport(_ReportFilename, _ReportFolderName, Report.ToArray)
        End Using

    End Sub

    Public Shared Function GetReport(ReportFilename As String, ReportFolderName As String, Optional params As List(Of ReportParameter) = Nothing) As FastReport.Report
        Dim stream As IO.MemoryStream = GetReportStream(ReportFilename, ReportFolderName, params)
        Dim Rpt As New FastReport.Report
        ' LoadPrepared, not Load: the service returns a rendered report, so its pages are shown or
        ' printed without running it again.
        Rpt.LoadPrepared(stream)
        Return Rpt
    End Function

    Private Shared Function GetReportStream(ReportFilename As String, ReportFolderName As String, Optional params As List(Of ReportParameter) = Nothing) As IO.MemoryStream
        Dim report As Byte() = GetReportBytes(ReportFilename, ReportFolderName, params)
        Dim stream As New IO.MemoryStream(report)
        Return stream
    End Function

    Public Shared Function GetReportBytes(ReportFilename As String, ReportFolderName As String, Optional params As List(Of ReportParameter) = Nothing) As Byte()
        Dim Result As Byte()
        Using ser As New WCFServiceProvider()
            ' The service renders the report for the current company and user display name; a new
            ' service provider is opened and disposed on every call.
            Result = ser.channel.GetFastReportBytes(ReportFilename, ReportFolderName, CurrentUser.CurrentCompany.CompanyId, CurrentUser.DisplayName, params)
        End Using
        Return Result
    End Function

    Public Shared Function GetReportPDFBytes(ReportFilename As String, ReportFolderName As String, Optional params As List(Of ReportParameter) = Nothing) As Byte()
        Dim Result As Byte()
        Using ser As New WCFServiceProvider()
            Result = ser.channel.GetFastReportPDFBytes(ReportFilename, ReportFolderName, CurrentUser.CurrentCompany.CompanyId, CurrentUser.DisplayName, params)
        End Using
        Return Result
    End Function

    Public Shared Function GetReportBytesForDesign(ReportFilename As String, ReportFolderName As String) As Byte()
        Dim Result As Byte()
        Using ser As New WCFServiceProvider()
            ' Only name and folder are sent, so the result is the unrendered template for editing.
            Result = ser.channel.GetFastReportBytesForDesign(ReportFilename, ReportFolderName)
        End Using
        Return Result
    End Function

End Class

' Turns a DevExpress GridControl into an A4 XtraReport and either previews it or mails it as a
' PDF; it also holds two GridView focus helpers. Both report entry points supply a default Adhoc
' and then call PrepareReport. PrepareReport has CreateReportFromGridUsingPCL build the page setup
' and detail band, then adds a page header through FillPageHeaderWithContent and AddLabel. Footer
' bands are added through FillPageFooterWithContent and AddFooterLabel only when Adhoc carries
' labels.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing

Module GridPrintPreviewExtension

    <System.Runtime.CompilerServices.Extension()>
    Public Sub ShowPrintPreviewCustom(ByVal grd As DevExpress.XtraGrid.GridControl, ByVal ReportTitle As String, ByVal ReportSubTitle As String, ByVal OrientationId As PrintOrientation, Optional ByVal Adhoc As LORSAZO.Model.Common.Adhoc = Nothing)
        Try
            ' A default Adhoc is required because PrepareReport and its helpers read Adhoc's
            ' margins, header height, logo size and labels without checking for Nothing.
            If IsNothing(Adhoc) Then
                Adhoc = New LORSAZO.Model.Common.Adhoc()
            End If
            Dim report As XtraReport = PrepareReport(grd, ReportTitle, ReportSubTitle, OrientationId, Adhoc)
            Dim printTool As New ReportPrintTool(report, False)
            printTool.ShowRibbonPreview()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    <System.Runtime.CompilerServices.Extension()>
    Public Sub SendReportByOutlook(ByVal grd As DevExpress.XtraGrid.GridControl, ByVal ReportTitle As String, ByVal ReportSubTitle As String, ByVal OrientationId As PrintOrientation, Optional ByVal Adhoc As LORSAZO.Model.Common.Adhoc = Nothing)
        Try
            If IsNothing(Adhoc) Then
                Adhoc = New LORSAZO.Model.Common.Adhoc()
            End If
            ' The report is rendered to PDF bytes in memory and passed with the title to
            ' SOutlook.OpenNewMessage. Any failure while building, exporting or opening is shown
            ' through SMessage instead of being passed up.
            SOutlook.OpenNewMessage(GetBuffer(PrepareReport(grd, ReportTitle, ReportSubTitle, OrientationId, Adhoc)), ReportTitle, "", "", "", "", ReportTitle)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

#Region " Private Section "
    Private Function GetBuffer(ByVal report As XtraReport) As Byte()
        Using ms As New IO.MemoryStream()
            ' ExportToPdf writes the whole document into the stream, and ToArray copies the bytes
            ' out before Using disposes the stream.
            report.ExportToPdf(ms)
            Return ms.ToArray()
        End Using
    End Function

    Private Function PrepareReport(ByVal grd As DevExpress.XtraGrid.GridControl, ByVal ReportTitle As String, ByVal ReportSubTitle As String, ByVal OrientationId As PrintOrientation, Optional ByVal Adhoc As LORSAZO.Model.Common.Adhoc = Nothing) As XtraReport
        ' The report and its detail band must exist first, because the header and footer bands are
        ' added to it and the header reads its page width and margins.
        Dim myReport As XtraReport = CreateReportFromGridUsingPCL(grd, OrientationId, Adhoc)
        myReport.DisplayName = ReportTitle

        ' Flip reading direction
        If CurrentLanguage.LanguageDir = "RTL" Then
            myReport.RightToLeftLayout = RightToLeftLayout.Yes ' reverse most of the report bands
            myReport.RightToLeft = RightToLeft.Yes ' reverse individual controls

        End If
        myReport.ShowPreviewMarginLines = False
        Dim ph As New PageHeaderBand
        ph.HeightF = Adhoc.PageHeaderHeight
        myReport.Bands.Add(ph)
        ' The record count is the default view's DataRowCount, the number of data rows in that
        ' view, and it is fixed into the header text at this point.
        FillPageHeaderWithContent(ph, ReportTitle, ReportSubTitle, grd.DefaultView.DataRowCount, Adhoc)


        If Not Adhoc.Labels Is Nothing AndAlso Adhoc.Labels.Count > 0 Then
            Dim pf As New PageFooterBand
            pf.HeightF = 0
            ' Labels flagged PrintOnAllPages go into both footers, so the page footer is hidden on
            ' the page that carries the report footer to stop them printing twice there.
            pf.PrintOn = PrintOnPages.NotWithReportFooter
            myReport.Bands.Add(pf)

            Dim rf As New ReportFooterBand
            rf.HeightF = 0
            myReport.Bands.Add(rf)
            FillPageFooterWithContent(pf, rf, Adhoc)
        End If

        Return myReport
    End Function

    Private Function CreateReportFromGridUsingPCL(grid As GridControl, ByVal OrientationId As PrintOrientation, Optional ByVal Adhoc As LORSAZO.Model.Common.Adhoc = Nothing) As XtraReport
        Dim report As New XtraReport()
        report.PaperKind = PaperKind.A4
        If OrientationId = PrintOrientation.Landscape Then
            report.Landscape = True
        Else
            report.Landscape = False
        End If
        report.Margins.Left = Adhoc.MarginLeft
        report.Margins.Right = Adhoc.MarginRight
        report.Margins.Top = Adhoc.MarginTop
        report.Margins.Bottom = Adhoc.MarginBottom
        Dim detail As New DetailBand()
        report.Bands.Add(detail)
        Dim report1PrintableComponentContainer1 As New PrintableComponentContainer()
        report1PrintableComponentContainer1.PrintableComponent = grid

        detail.Controls.Add(report1PrintableComponentContainer1)

        Return report
    End Function

    Private Sub FillPageHeaderWithContent(ByVal band As DevExpress.XtraReports.UI.Band, ByVal ReportTitle As String, ByVal ReportSubTitle As String, ByVal RecordsCount As Integer, Optional ByVal Adhoc As LORSAZO.Model.Common.Adhoc = Nothing)
        Dim report As XtraReport = TryCast(band.Report, XtraReport)
        Dim pictureBox As XRPictureBox = New XRPictureBox()
        ' The company logo goes through Byte2Image, so a logo of zero or one byte hands a Nothing
        ' image to the ImageSource.
        Dim imgFromStream As System.Drawing.Image = LORSAZO.DrawingHelper.Byte2Image(CurrentUser.CurrentCompany.Logo)
        pictureBox.ImageSource = New DevExpress.XtraPrinting.Drawing.ImageSource(imgFromStream)
        pictureBox.Sizing = ImageSizeMode.ZoomImage
        pictureBox.SizeF = New System.Drawing.SizeF(CType(Adhoc.LogoWidth, Single), CType(Adhoc.LogoHeight, Single))
        pictureBox.LocationF = New System.Drawing.PointF(0, 0)
        band.Controls.Add(pictureBox)

        Dim pageInfo As New DevExpress.XtraReports.UI.XRPageInfo()
        pageInfo.Font = New System.Drawing.Font(CType("Arial", String), CType(7.5, Single), System.Drawing.FontStyle.Regular)
        pageInfo.ForeColor = System.Drawing.Color.SlateGray
        pageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        ' XRPageInfo fills {0} and {1} with page numbers, but the user name and the time are
        ' formatted in here, so the printed time is when the report was built, not when it was
        ' printed.
        pageInfo.TextFormatString = ("Pages {0} of {1}" & vbCrLf _
                        + (String.Format("Printed By:{0}", CurrentUser.DisplayName) & vbCrLf) _
                        + (String.Format("Printed On:{0}", Now.ToString("dd-MMM-yyyy hh:mm tt")) & vbCrLf) _
                        + (String.Format("{0} Record(s)", RecordsCount)))
        ' The box is sized to fit the four-line text as measured with the default brick style.
        pageInfo.SizeF = DevExpress.XtraReports.UI.BestSizeEstimator.GetBoundsToFitText(pageInfo.TextFormatString, DevExpress.XtraPrinting.BrickStyle.CreateDefault(), 200, 96).Size
        ' Right-aligns the box inside the printable width: with PageWidth 827, margins of 50 each
        ' and a box width of 150, it starts at x = 827 - 50 - 50 - 150 = 577.
        pageInfo.LocationF = New System.Drawing.PointF(report.PageWidth - report.Margins.Left - report.Margins.Right - pageInfo.SizeF.Width, 0)
        band.Controls.Add(pageInfo)

        Dim textSz As System.Drawing.SizeF
        textSz = New System.Drawing.SizeF(CType(report.PageWidth - report.Margins.Left - report.Margins.Right, Single), CType(10, Single))
        Dim textLoc As System.Drawing.PointF = New System.Drawing.PointF(0, 15)
        ' Title and subtitle span the full printable width, centred, at y 15 and y 30, and share
        ' the band with the logo on the left and the page info on the right.
        AddLabel(band, ReportTitle, TextAlignment.MiddleCenter, 13, Drawing.FontStyle.Bold, Drawing.Color.Black, textLoc, textSz, System.Drawing.Color.Transparent)

        textSz = New System.Drawing.SizeF(CType(report.PageWidth - report.Margins.Left - report.Margins.Right, Single), CType(14, Single))
        textLoc = New System.Drawing.PointF(0, 30)
        AddLabel(band, ReportSubTitle, TextAlignment.MiddleCenter, 10, Drawing.FontStyle.Bold, Drawing.Color.Black, textLoc, textSz, System.Drawing.Color.Transparent)
    End Sub

    Private Sub AddLabel(ByVal band As DevExpress.XtraReports.UI.Band, ByVal LabelText As String, ByVal Alignment As DevExpress.XtraPrinting.TextAlignment, ByVal FontSize As Single, ByVal FontStyle As System.Drawing.FontStyle, ByVal ForeColor As System.Drawing.Color, ByVal loc As System.Drawing.PointF, ByVal size As System.Drawing.SizeF, ByVal backColor As System.Drawing.Color)

        Dim dataSourceLabel As New XRLabel
        dataSourceLabel.Text = LabelText
        dataSourceLabel.TextAlignment = Alignment
        dataSourceLabel.Font = New System.Drawing.Font("Arial", FontSize, FontStyle)
        dataSourceLabel.ForeColor = ForeColor
        dataSourceLabel.BackColor = backColor
        dataSourceLabel.WordWrap = False
        dataSourceLabel.Multiline = False
        dataSourceLabel.SizeF = size
        dataSourceLabel.LocationF = loc
        band.Controls.Add(dataSourceLabel)
    End Sub

    Private Sub FillPageFooterWithContent(ByVal pageFooter As DevExpress.XtraReports.UI.PageFooterBand, ByVal reportFooter As DevExpress.XtraReports.UI.ReportFooterBand, Optional ByVal Adhoc As LORSAZO.Model.Common.Adhoc = Nothing)
        ' Every label goes into the report footer, which prints once after the last row; labels
        ' with PrintOnAllPages are also added to the page footer.
        For Each AdhocLabel As LORSAZO.Model.Common.AdhocLabel In Adhoc.Labels.ToList()

            If AdhocLabel.PrintOnAllPages Then
                AddFooterLabel(pageFooter, AdhocLabel.LabelText, AdhocLabel.FontSize, AdhocLabel.XLeft, AdhocLabel.XTop, AdhocLabel.YHeight, AdhocLabel.TextColor)
            End If
            AddFooterLabel(reportFooter, AdhocLabel.LabelText, AdhocLabel.FontSize, AdhocLabel.XLeft, AdhocLabel.XTop, AdhocLabel.YHeight, AdhocLabel.TextColor)

        Next
    End Sub

    Private Sub AddFooterLabel(ByVal bnd As DevExpress.XtraReports.UI.Band, ByVal LabelText As String, ByVal FontSize As Single, ByVal XLeft As Single, ByVal XTop As Single, ByVal YHeight As Single, ByVal TextColor As Integer)

        Dim dataSourceLabel As New XRLabel
        dataSourceLabel.Text = LabelText
        dataSourceLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        dataSourceLabel.Font = New System.Drawing.Font("Arial", FontSize, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline)
        ' TextColor is a packed ARGB integer, so its alpha byte matters: -16777216 (&HFF000000) is
        ' opaque black, while 255 gives blue with zero alpha, which does not show.
        dataSourceLabel.ForeColor = System.Drawing.Color.FromArgb(TextColor)
        dataSourceLabel.BackColor = System.Drawing.Color.Transparent
        dataSourceLabel.WordWrap = False
        dataSourceLabel.Multiline = False
        dataSourceLabel.AutoWidth = True
        dataSourceLabel.HeightF = YHeight
        dataSourceLabel.LeftF = XLeft
        dataSourceLabel.TopF = XTop
        bnd.Controls.Add(dataSourceLabel)
    End Sub

    <System.Runtime.CompilerServices.Extension()>
    Public Sub SetFocusedRowByColumnValue(ByVal grdv As GridView, ByVal FieldName As String, ByVal ColumnValue As Integer)
        ' LocateByValue finds a row whose FieldName cell equals ColumnValue, and its handle is
        ' assigned to the focus without a check.
        Dim Rh = grdv.LocateByValue(FieldName, ColumnValue)
        grdv.FocusedRowHandle = Rh
    End Sub

    <System.Runtime.CompilerServices.Extension()>
    Public Function GetFocusedRowValue(ByVal grdv As GridView, ByVal FieldName As String) As Object
        ' A boxed -1 stands for no data row and is returned when nothing is focused or the focused
        ' row is a group row.
        If Not grdv.GetFocusedRow Is Nothing AndAlso Not grdv.IsGroupRow(grdv.FocusedRowHandle) Then
            Return grdv.GetFocusedRowCellValue(FieldName)
        Else
            Return -1
        End If
    End Function


#End Region
End Module

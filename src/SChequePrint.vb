' Builds one FastReport page per cheque from a cheque design stored on the server, shows all pages
' in one print preview, and then records a status for the cheques on the server. PrintCheques
' fetches each design and the amount in words through WCF calls, and it sizes the page from the
' design. It then places the date, amount, words, payee and optional extra text with AddTextBox.
' AddTextBox turns the design's integer positions into centimeters through PixelToCM, so every
' position value in ChequeDesign is in the units that function expects.
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Utility

Public Class SChequePrint

    ''' <summary>
    ''' Opens two service connections per cheque and one more at the end. With an empty list, an
    ''' empty report is still previewed and the status call receives an empty id string.
    ''' </summary>
    Public Shared Sub PrintCheques(lst As List(Of ChequePrint))
        Dim report = New FastReport.Report()

        For Each chk In lst
            Dim des As ChequeDesign
            Using prv As New WCFReference.WCFServiceProvider
                des = prv.channel.ChequeDesignRow(chk.DesignId)
            End Using


            Dim page1 = New FastReport.ReportPage()
            ' FastReport paper sizes are in millimeters, so a design width of 21 becomes a 210 mm
            ' page.
            page1.PaperWidth = Decimal.Multiply(des.Width, 10)
            page1.PaperHeight = Decimal.Multiply(des.Height, 10)
            page1.CreateUniqueName()
            page1.TopMargin = 0
            page1.LeftMargin = 0
            page1.RightMargin = 0
            page1.BottomMargin = 0

            report.Pages.Add(page1)
            page1.ReportTitle = New FastReport.ReportTitleBand()
            page1.ReportTitle.CreateUniqueName()
            ' The title band spans the full page height, converted from millimeters to report
            ' pixels, so every text object can sit on this one band.
            page1.ReportTitle.Height = page1.PaperHeight * FastReport.Utils.Units.Millimeters
            With des

                Dim Text = ""
                Using prv As New WCFReference.WCFServiceProvider
                    ' The amount is rounded to at most three decimals before conversion, e.g.
                    ' 1234.5678 formats as "1,234.568" and parses back as 1234.568.
                    Text = prv.channel.CurrencyNumToWordsByCurrencyId(chk.CurrencyId, CDec(Format(chk.Amount, "###,###.###")), chk.LanguageId)
                End Using
                Text = UCase(Text)
                Dim tfm = "**###,###**"
                ' A nonzero fractional part selects three decimals: 1250.5 prints as
                ' "**1,250.500**", while 1250 prints as "**1,250**".
                If chk.Amount Mod 1 Then
                    tfm = "**###,###.000**"
                End If
                AddTextBox(page1, Format(chk.ChequeDate, .DateFormat), .DateTop, .DateLeft, .DateWidth, .DateHeight, .FontSize, FastReport.HorzAlign.Center)
                AddTextBox(page1, Format(chk.Amount, tfm), .AmountTop, .AmountLeft, .AmountWidth, .AmountHeight, .FontSize, FastReport.HorzAlign.Center)
                ' Language id 2 right-aligns the words and the payee and puts the asterisks before
                ' the name. Any other id left-aligns both and puts the asterisks after the name.
                If chk.LanguageId = 2 Then
                    AddTextBox(page1, Text, .ATextTop, .ATextLeft, .ATextWidth, .ATextHeight, .FontSize, FastReport.HorzAlign.Right, .ATextLineHeight)
                    AddTextBox(page1, "**" & chk.PayeeName, .PayeeTop, .PayeeLeft, .PayeeWidth, .PayeeHeight, .FontSize, FastReport.HorzAlign.Right)
                Else
                    AddTextBox(page1, Text, .ATextTop, .ATextLeft, .ATextWidth, .ATextHeight, .FontSize, FastReport.HorzAlign.Left, .ATextLineHeight)
                    AddTextBox(page1, chk.PayeeName & "**", .PayeeTop, .PayeeLeft, .PayeeWidth, .PayeeHeight, .FontSize, FastReport.HorzAlign.Left)

                End If
                ' The extra text comes from the design itself and is printed only when the cheque
                ' asks for it.
                If chk.WithSPText Then
                    AddTextBox(page1, .SPText, .SPTextTop, .SPTextLeft, .SPTextWidth, .SPTextHeight, .FontSize, FastReport.HorzAlign.Left)
                End If

            End With
        Next


        FReport.ShowCustomReport(report, "Bank Cheque", FReport.ReportDestination.PrintPreview)
        ' Ids are joined with a trailing comma, e.g. PrintIds 5 and 7 give "5,7,".
        Dim strIds = ""
        For Each chk In lst
            strIds = strIds + chk.PrintId.ToString() + ","
        Next
        Using prv As New WCFReference.WCFServiceProvider
            ' Runs after the preview call returns and marks every cheque in the list as Passed.
            prv.channel.ChequePrintSaveStatus(strIds, Model.Common.PrintChequeStatus.Passed, PublicMdl.CurrentUser.UserId)
        End Using
    End Sub

    ''' <summary>
    ''' Each position and size goes through PixelToCM and then FastReport's centimeter unit. The
    ''' text is Tahoma, regular weight, black and top-aligned. A LineHeight of 0 is passed on when
    ''' the caller omits it.
    ''' </summary>
    Private Shared Sub AddTextBox(page As FastReport.ReportPage, Text As String, Top As Integer, Left As Integer, Width As Integer, Height As Integer, FontSize As Integer, HorAlign As FastReport.HorzAlign,
                           Optional ByVal LineHeight As Single = 0)
        Dim textObject1 = New FastReport.TextObject()
        textObject1.CreateUniqueName()
        textObject1.Left = CSng(PixelToCM(Left)) * FastReport.Utils.Units.Centimeters
        textObject1.Top = CSng(PixelToCM(Top)) * FastReport.Utils.Units.Centimeters
        textObject1.Width = CSng(PixelToCM(Width)) * FastReport.Utils.Units.Centimeters
        textObject1.Height = CSng(PixelToCM(Height)) * FastReport.Utils.Units.Centimeters
        textObject1.HorzAlign = HorAlign
        textObject1.VertAlign = FastReport.VertAlign.Top
        textObject1.Font = New Font("Tahoma", FontSize, FontStyle.Regular)
        textObject1.TextColor = Color.Black
        textObject1.LineHeight = LineHeight

        textObject1.Text = Text
        page.ReportTitle.Objects.Add(textObject1)
    End Sub

    ''' <summary>
    ''' Draws a magenta frame the size of the whole page on the title band.
    ''' </summary>
    Private Shared Sub AddChequeBorder(page As FastReport.ReportPage)
        Dim textObject1 = New FastReport.TextObject()
        textObject1.CreateUniqueName()
        textObject1.Left = 0 * FastReport.Utils.Units.Millimeters
        textObject1.Top = 0 * FastReport.Utils.Units.Millimeters
        textObject1.Width = page.PaperWidth * FastReport.Utils.Units.Millimeters
        textObject1.Height = page.PaperHeight * FastReport.Utils.Units.Millimeters
        textObject1.Border.Color = Color.Magenta
        textObject1.Border.Lines = FastReport.BorderLines.All
        textObject1.Border.Width = 1
        page.ReportTitle.Objects.Add(textObject1)
    End Sub


    ''' <summary>
    ''' Divides by 40, so 120 gives 3 and 50 gives 1.25.
    ''' </summary>
    Private Shared Function PixelToCM(px As Integer) As Decimal
        Return px / 40
    End Function


End Class

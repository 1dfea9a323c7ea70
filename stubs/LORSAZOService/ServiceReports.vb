' Part of the replacement for the LORSAZO application server (the real one can't be had here): the prepared reports.
' Definitions ship beside the exe in Reports\[folder\]<ReportFilename>.frx, in the FastReport stand-in's format; one
' saved by SaveFastReport is kept in the store and wins. A report is filled from the stored records that its
' parameters choose, prepared here and sent prepared (or as PDF).
Imports System.Drawing
Imports System.IO
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance

''' <summary>A report definition saved from the designer.</summary>
<DataContract>
Public Class ReportDefinition
    <DataMember> Public Property ReportDefinitionId As Integer
    <DataMember> Public Property ReportFilename As String
    <DataMember> Public Property ReportFolderName As String
    <DataMember> Public Property Definition As Byte()
End Class

Partial Public Class Service

    Private Shared Function SavedReport(ReportFilename As String, ReportFolderName As String) As ReportDefinition
        Return Store.List(Of ReportDefinition)(Function(x) String.Equals(x.ReportFilename, ReportFilename, StringComparison.OrdinalIgnoreCase) AndAlso
                                                   String.Equals(If(x.ReportFolderName, ""), If(ReportFolderName, ""), StringComparison.OrdinalIgnoreCase)).FirstOrDefault()
    End Function

    ''' <summary>The definition: the saved one, else the shipped file; a name of neither is a fault that names it.</summary>
    Private Shared Function ReportDefinitionBytes(ReportFilename As String, ReportFolderName As String) As Byte()
        Dim saved = SavedReport(ReportFilename, ReportFolderName)
        If saved IsNot Nothing Then Return saved.Definition
        Dim isName = Function(n As String) n.IndexOfAny(Path.GetInvalidFileNameChars().Concat({"/"c, "\"c}).ToArray()) < 0 AndAlso Not n.Contains("..")
        If Not String.IsNullOrWhiteSpace(ReportFilename) AndAlso isName(ReportFilename) AndAlso isName(If(ReportFolderName, "")) Then
            Dim file = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Reports", If(ReportFolderName, ""), ReportFilename & ".frx")
            If IO.File.Exists(file) Then Return IO.File.ReadAllBytes(file)
        End If
        Throw New FaultException(String.Format("The report ""{0}"" is not on the server.", ReportFilename))
    End Function

    ''' <summary>The definition to design: the saved or shipped one; a new report (a name of neither) starts from an empty page.</summary>
    Public Function GetFastReportBytesForDesign(ReportFilename As String, ReportFolderName As String) As Byte() Implements ISCOBALService.GetFastReportBytesForDesign
        Try
            Return ReportDefinitionBytes(ReportFilename, ReportFolderName)
        Catch ex As FaultException When Not String.IsNullOrWhiteSpace(ReportFilename)
            Dim rpt As New FastReport.Report
            rpt.Pages.Add(New FastReport.ReportPage With {.Name = "Page1"})
            Using ms As New MemoryStream
                rpt.Save(ms)
                Return ms.ToArray()
            End Using
        End Try
    End Function

    ''' <summary>Keeps the definition (it must load as a report) in place of the one saved or shipped before.</summary>
    Public Sub SaveFastReport(ReportFilename As String, ReportFolderName As String, ReportBytes As Byte()) Implements ISCOBALService.SaveFastReport
        Try
            Call New FastReport.Report().Load(New MemoryStream(ReportBytes))
        Catch ex As Exception
            Throw New FaultException(String.Format("The report ""{0}"" was not saved: it is not a report definition ({1}).", ReportFilename, ex.Message))
        End Try
        Dim def = If(SavedReport(ReportFilename, ReportFolderName), New ReportDefinition With {.ReportFilename = ReportFilename, .ReportFolderName = If(ReportFolderName, "")})
        def.Definition = ReportBytes
        Store.Save(def)
    End Sub

    Public Function GetFastReportBytes(ReportFilename As String, ReportFolderName As String, CompanyId As Integer, DisplayName As String, Params As List(Of ReportParameter)) As Byte() Implements ISCOBALService.GetFastReportBytes
        Using ms As New MemoryStream
            PreparedReport(ReportFilename, ReportFolderName, CompanyId, DisplayName, Params).SavePrepared(ms)
            Return ms.ToArray()
        End Using
    End Function

    Public Function GetFastReportPDFBytes(ReportFilename As String, ReportFolderName As String, CompanyId As Integer, DisplayName As String, Params As List(Of ReportParameter)) As Byte() Implements ISCOBALService.GetFastReportPDFBytes
        Using ms As New MemoryStream
            PreparedReport(ReportFilename, ReportFolderName, CompanyId, DisplayName, Params).Export(New FastReport.Export.Pdf.PDFExport, ms)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' The report prepared: parameters [CompanyName], [PrintedBy] and each of the caller's by its name; the data of the
    ''' report's name from the stored records that the parameters choose.
    ''' </summary>
    Private Shared Function PreparedReport(ReportFilename As String, ReportFolderName As String, CompanyId As Integer, DisplayName As String, Params As List(Of ReportParameter)) As FastReport.Report
        Dim rpt As New FastReport.Report
        rpt.Load(New MemoryStream(ReportDefinitionBytes(ReportFilename, ReportFolderName)))
        Dim company = Store.List(Of Company)(Function(c) c.CompanyId = CompanyId).FirstOrDefault()
        rpt.SetParameterValue("CompanyName", If(company Is Nothing, "", company.CompanyName))
        rpt.SetParameterValue("PrintedBy", DisplayName)
        Params = If(Params, New List(Of ReportParameter))
        For Each p In Params
            rpt.SetParameterValue(p.ParameterName, p.ParameterValue)
        Next
        Dim param = Function(Name As String) If(Params.Where(Function(p) p.ParameterName = Name).Select(Function(p) p.ParameterValue).FirstOrDefault(), "")
        Select Case ReportFilename.ToLowerInvariant()
            Case "fnfaitembarcoderpt" : rpt.RegisterData(FAItemLabels(CompanyId, param("ItemIds")), "FAItems")
            Case "pscashinvoicerpt" : CashInvoice(rpt, CInt(Val(param("InvoiceId"))), CInt(Val(param("PaymentId"))), CInt(Val(param("SessionId"))))
            Case "hremployeecardrpt" : rpt.RegisterData(EmployeeCard(param("EmployeeId"), param("WithSalary")), "Card")
            Case "hrjobofferrpt" : rpt.RegisterData(JobOffer(param("CandidateId")), "Offer")
            Case "inproductbarcoderpt" : rpt.RegisterData(ProductLabels(param("ProductIds"), CInt(Val(param("InvoiceId"))), CInt(Val(param("TransId"))), CInt(Val(param("CountSheetId")))), "Products")
            Case "inproductbreakdownrpt" : rpt.RegisterData(RecordsTable(InvoiceBreakdown(CInt(Val(param("InvoiceId"))))), "Products")
            Case "fninvoicerpt" : InvoicePrint(rpt, CInt(Val(param("InvoiceId"))))
            Case "fnincomestatementrpt" : IncomeStatementReport(rpt, param("CompanyIds"), CInt(Val(param("MasterCOACompanyId"))), CDec(Val(param("LCExchRate"))), CDate(param("FromDate")), CDate(param("ToDate")), CInt(Val(param("LevelNo"))), param("WithNonPosted") = "True")
            Case "fnvoucherrpt" : VoucherReport(rpt, CInt(Val(param("VhrId"))))
            Case "hrleaverpt", "hrmedicalreportrpt", "hrsettlementrpt", "hrclearanceformrpt", "hrsettlementletterrpt", "hrviolationsrpt", "hrviolationsbyemployeerpt", "hrviolationletterrpt" : HRReportData(rpt, ReportFilename, param)
            Case "fnpaymentrpt"
                Dim p = Store.List(Of Payment)(Function(x) x.PaymentId = CInt(Val(param("PaymentId"))))
                rpt.RegisterData(RecordsTable(p), "Payment")
                rpt.RegisterData(RecordsTable(p.SelectMany(Function(x) x.Invoices)), "Invoices")
        End Select
        If Store.List(Of HR.ContractTemplate)(Function(t) String.Equals(t.FileName, ReportFilename, StringComparison.OrdinalIgnoreCase)).Any() Then rpt.RegisterData(ContractEmployee(param("EmployeeId"), param("CandidateId")), "Employee")
        rpt.Prepare()
        Return rpt
    End Function

    ''' <summary>A table of the records' scalar members.</summary>
    Private Shared Function RecordsTable(Of T)(Records As IEnumerable(Of T)) As DataTable
        Dim dt As New DataTable(GetType(T).Name)
        Dim members = Store.ScalarMembers(GetType(T))
        For Each p In members
            Dim pt = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
            dt.Columns.Add(p.Name, If(pt.IsEnum, GetType(Integer), pt))
        Next
        For Each r In Records
            dt.Rows.Add(members.Select(Function(p) If(p.GetValue(r), DBNull.Value)).ToArray())
        Next
        Return dt
    End Function

    ''' <summary>
    ''' The POS receipt: the lines of the invoice (or, with no invoice, of every invoice of the session) as "Items", and
    ''' one row of "Totals": the invoice's or session's number, date and customer, the total, what the payment (or the
    ''' session's payments) paid and the change given.
    ''' </summary>
    Private Shared Sub CashInvoice(rpt As FastReport.Report, InvoiceId As Integer, PaymentId As Integer, SessionId As Integer)
        Dim invoices = Store.List(Of POS.Invoice)(Function(x) If(InvoiceId > 0, x.InvoiceId = InvoiceId, x.SessionId = SessionId))
        Dim payments = Store.List(Of POS.Payment)(Function(x) If(InvoiceId > 0, x.PaymentId = PaymentId, x.SessionId = SessionId))
        Dim items As New DataTable("Items")
        For Each c In {"InvoiceNo", "ProductName"}
            items.Columns.Add(c, GetType(String))
        Next
        For Each c In {"Quantity", "UnitPrice", "LineTotal"}
            items.Columns.Add(c, GetType(Decimal))
        Next
        For Each inv In invoices
            For Each it In If(inv.InvoiceItems, New List(Of POS.InvoiceItem)).Where(Function(x) Not x.IsDeleted)
                items.Rows.Add(inv.InvoiceNo, it.ProductName, it.Quantity, it.UnitPrice, it.LineTotal)
            Next
        Next
        Dim totals As New DataTable("Totals")
        totals.Columns.Add("Number", GetType(String))
        totals.Columns.Add("Date", GetType(Date))
        totals.Columns.Add("CustomerName", GetType(String))
        For Each c In {"DiscountAmount", "TotalAmount", "Paid", "ChangeAmount"}
            totals.Columns.Add(c, GetType(Decimal))
        Next
        Dim first = invoices.FirstOrDefault()
        totals.Rows.Add(If(InvoiceId > 0, If(first?.InvoiceNo, ""), "Session " & SessionId), If(first Is Nothing, Today, first.InvoiceDate),
                        If(InvoiceId > 0, If(first?.CustomerName, ""), ""), invoices.Sum(Function(x) x.DiscountAmount), invoices.Sum(Function(x) x.TotalAmount),
                        payments.Sum(Function(x) x.PaymentItems.Sum(Function(i) i.Amount)), payments.Sum(Function(x) x.ChangeAmount))
        rpt.RegisterData(items, "Items")
        rpt.RegisterData(totals, "Totals")
    End Sub

    ''' <summary>The company's items of the ids (comma-separated), in that order, with their label's code and its barcode.</summary>
    Private Shared Function FAItemLabels(CompanyId As Integer, ItemIds As String) As DataTable
        Dim items = FAItems(CompanyId)
        Dim chosen = ItemIds.Split(","c).Select(Function(s) CInt(Val(s))).Select(Function(id) items.FirstOrDefault(Function(i) i.ItemId = id)).Where(Function(i) i IsNot Nothing).ToList()
        chosen.ForEach(AddressOf FANames)
        Dim dt = RecordsTable(chosen)
        dt.Columns.Add("Code", GetType(String))
        dt.Columns.Add("Barcode", GetType(Byte()))
        For i = 0 To chosen.Count - 1
            Dim code = If(String.IsNullOrEmpty(chosen(i).BarcodeNo), chosen(i).ItemNo, chosen(i).BarcodeNo)
            dt.Rows(i)("Code") = code
            dt.Rows(i)("Barcode") = Code39(If(code, ""))
        Next
        Return dt
    End Function

    ''' <summary>
    ''' A Code 39 picture (PNG, 4 pixels a module, quiet zones included, a quarter as high as wide) of the text's digits, capitals, "-", "." and
    ''' spaces. Each character is 5 bars and 4 spaces, 3 of them wide: two bars by its place in its row of ten, one
    ''' space by the row.
    ''' </summary>
    Private Shared Function Code39(Text As String) As Byte()
        Const Chars As String = "1234567890ABCDEFGHIJKLMNOPQRSTUVWXYZ-. *"
        Dim wideBars = {"15", "25", "12", "35", "13", "23", "45", "14", "24", "34"}
        Dim modules As New List(Of Boolean)
        For Each c In "*" & String.Concat(Text.ToUpperInvariant().Where(Function(x) x <> "*"c AndAlso Chars.Contains(x))) & "*"
            Dim i = Chars.IndexOf(c)
            For e = 0 To 8
                Dim wide = If(e Mod 2 = 0, wideBars(i Mod 10).Contains(CStr(e \ 2 + 1)), (e + 1) \ 2 = {2, 3, 4, 1}(i \ 10))
                modules.AddRange(Enumerable.Repeat(e Mod 2 = 0, If(wide, 3, 1)))
            Next
            modules.Add(False)
        Next
        Dim h = modules.Count + 20
        Using bmp As New Bitmap((modules.Count + 20) * 4, h)
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                For x = 0 To modules.Count - 1
                    If modules(x) Then g.FillRectangle(Brushes.Black, (x + 10) * 4, 0, 4, h)
                Next
            End Using
            Using ms As New MemoryStream
                bmp.Save(ms, Imaging.ImageFormat.Png)
                Return ms.ToArray()
            End Using
        End Using
    End Function

End Class

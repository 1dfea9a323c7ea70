' Lets the user filter violations (by violation type, organisational unit, employee, date range
' and batch number) and pick a signatory and language, then previews one of three violation
' reports. Load fills the lookups, clears both dates and copies BatchNo into its text box. The
' preview button calls DocumentPrint, which turns the current selections into named report
' parameters and passes them to FReport.Show along with a report name chosen by the report-type
' selector.
Imports LORSAZO.Model.Common
Imports FastReport

Public Class ViolationReportsFrm
    ''' <summary>
    ''' Read only once, in Load, so a caller must set it before the form loads; later assignments
    ''' don't reach txtBatchNo.
    ''' </summary>
    Public BatchNo As String = ""

    Private Sub ViolationReportsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ddlViolationType.FillLookup(LookupTypeEnum.ViolationMajor, True, True, "[All]", True, -1, -1, "")
        ddlSignatory.FillLookup(LookupTypeEnum.AdminLookups, True, "[Default]", True, True, -1, -1, "")
        rdoLanguage.FillLookup(LookupTypeEnum.LanguageLookup, False, "", True)
        dtpFrom.FormatAsDate()
        dtpTo.FormatAsDate()
        ' Starting empty means that, unless the user picks dates, DocumentPrint sends no FromDate
        ' or ToDate parameter at all.
        dtpFrom.EditValue = Nothing
        dtpTo.EditValue = Nothing

        txtBatchNo.Text = BatchNo


    End Sub
    Private Sub DocumentPrint(ByVal dest As FReport.ReportDestination)
        Try
            Dim rpt As New FastReport.Report
            Dim reportParameterList As New List(Of ReportParameter)

            Dim ReportName As String
            reportParameterList.Add(New ReportParameter With {.ParameterName = "CompanyId", .ParameterValue = PublicMdl.CurrentUser.CurrentCompany.CompanyId.ToString})
            reportParameterList.Add(New ReportParameter With {.ParameterName = "UserId", .ParameterValue = PublicMdl.CurrentUser.UserId.ToString})
            ' Calling ToString on an empty EditValue throws, and the Catch below then shows the
            ' message instead of a report.
            reportParameterList.Add(New ReportParameter With {.ParameterName = "OUId", .ParameterValue = qbOU.EditValue.ToString})
            reportParameterList.Add(New ReportParameter With {.ParameterName = "EmployeeId", .ParameterValue = qbEmployee.EditValue.ToString})
            reportParameterList.Add(New ReportParameter With {.ParameterName = "ViolationTypeId", .ParameterValue = ddlViolationType.EditValue.ToString})


            ' Dates go out as four-digit year, two-digit month and two-digit day with the
            ' invariant culture, so the text doesn't depend on the user's regional settings.
            If dtpFrom.EditValue IsNot Nothing Then
                reportParameterList.Add(New ReportParameter With {.ParameterName = "FromDate", .ParameterValue = dtpFrom.DateTime.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)})
            End If
            If dtpTo.EditValue IsNot Nothing Then
                reportParameterList.Add(New ReportParameter With {.ParameterName = "ToDate", .ParameterValue = dtpTo.DateTime.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)})
            End If

            reportParameterList.Add(New ReportParameter With {.ParameterName = "BatchNo", .ParameterValue = txtBatchNo.Text})
            reportParameterList.Add(New ReportParameter With {.ParameterName = "ViolationIds", .ParameterValue = ""})

            reportParameterList.Add(New ReportParameter With {.ParameterName = "SignatoryId", .ParameterValue = ddlSignatory.EditValue})
            reportParameterList.Add(New ReportParameter With {.ParameterName = "LangId", .ParameterValue = rdoLanguage.EditValue})

            ReportName = ""
            ' Only values 1, 2 and 3 set a name; any other value leaves ReportName empty. Only
            ' type 2 adds WithPhoto.
            Select Case CInt(rdoReportType.EditValue)
                Case 1
                    ReportName = "hrViolationsRpt"
                Case 2
                    ReportName = "hrViolationsByEmployeeRpt"
                    reportParameterList.Add(New ReportParameter With {.ParameterName = "WithPhoto", .ParameterValue = "True"})
                Case 3
                    ReportName = "hrViolationLetterRpt"
            End Select

            ' The form caption is passed as the first argument, next to the report name,
            ' parameters and destination.
            FReport.Show(Me.Text, ReportName, reportParameterList, dest, "")

        Catch ex As Exception
            Call SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        DocumentPrint(FReport.ReportDestination.PrintPreview)

    End Sub
End Class

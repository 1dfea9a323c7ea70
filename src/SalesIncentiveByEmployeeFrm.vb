' Lists one employee's sales incentive items for the current company in a grid. The Refresh button
' fetches them from the service and binds them, Export saves the grid to Excel, and Load sets up
' the column formats and colors.
Imports DevExpress.XtraEditors.Controls
Imports LORSAZO.Model
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference

Public Class SalesIncentiveByEmployeeFrm
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData()

    End Sub
    Private Sub BindData()
        Try
            Dim lstIncentiveItems As List(Of PRSalesIncentiveItem)

            Using client = New WCFServiceProvider()
                ' The selected employee's edit value is passed as the filter, and the Using block
                ' closes the service client before the grid is bound.
                lstIncentiveItems = client.Channel.PRSalesIncentiveItemByEmployee(CurrentUser.CurrentCompany.CompanyId, qbEmployee.EditValue)
            End Using
            grdData.DataSource = lstIncentiveItems
        Catch ex As Exception
            ' Because the exception skips the assignment above, the grid keeps whatever it showed
            ' before.
            SMessage.Show(ex, "")
        End Try

    End Sub


    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ' The file name uses the employee's displayed text.
        grdvData.ExportToExcel("Sales_Incentive_" & qbEmployee.QBText)
    End Sub

    Private Sub SalesIncentiveByEmployeeFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        colIncentiveDate.FormatAsPayrollMonth()
        colWKDate.FormatAsPayrollMonth()
        colAmount.FormatAsDecimal(False, True, -1)

        colAmount.SetColor(ThemeColorType.Green)
        colIncentiveDate.SetColor(ThemeColorType.Gray)
        colJobRole.SetColor(ThemeColorType.Gray)
        colNote.SetColor(ThemeColorType.Gray)
        colProjectName.SetColor(ThemeColorType.Gray)
        colSalesIncentiveNote.SetColor(ThemeColorType.Gray)
        colSalesInsuranceNote.SetColor(ThemeColorType.Gray)
        colWKDate.SetColor(ThemeColorType.Gray)
    End Sub
End Class

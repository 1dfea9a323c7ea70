' Lists documents that a WCF service returns for the current user's company and lets the user
' export them. Load prepares the grid, the document-type lookup and the column colours. The fetch
' button stores the service result in lstDocs and binds it to the grid. Export writes the grid
' view to Excel.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.DMS

Public Class MissingDocumentsFrm
    ''' <summary>
    ''' Holds the last fetched list; it is Nothing until the first successful fetch.
    ''' </summary>
    Dim lstDocs As List(Of Document)
    Private Sub MissingDocumentsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        grdView.InitiateGridView(-1)
        ddlDocType.FillLookup(LookupTypeEnum.DocumentType, False, "", "", "LookupName")

        colCreatedOn.FormatAsDate()

        SetColor(colRefName, ThemeColorType.Reference1)
        SetColor(colRefId, ThemeColorType.Reference2)
        SetColor(colIssueDate, ThemeColorType.Info1)
        SetColor(colExpiryDate, ThemeColorType.Info2)
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        grdView.ExportToExcel("")
    End Sub

    Private Sub btnGetDocuments_Click(sender As Object, e As EventArgs) Handles btnGetDocuments.Click
        Try
            Using wcf As New WCFReference.WCFServiceProvider
                lstDocs = wcf.channel.DocumentListCheckFileExists(CurrentUser.CurrentCompany.CompanyId)
            End Using
            ' If the service call throws, this binding is skipped, so the grid and lstDocs keep
            ' their previous contents.
            grdList.DataSource = lstDocs
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdList_Click(sender As Object, e As EventArgs) Handles grdList.Click

    End Sub
End Class

' Bulk-imports products from an Excel sheet: rows are read into the shared list lst, shown in the
' grid, checked against lookup tables, then saved one by one through the WCF service. The buttons
' enforce an order of open file, then validate, then save, because Save is only enabled after a
' validation run that finds no errors. Every long loop drives the progress bar through
' ProgressStart and ProgressFinish, and users can inspect errors, filter to failed rows or delete
' rows before revalidating.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model
Public Class ProductsBulkUploadFrm

    ''' <summary>
    ''' Single source of rows for every handler; the grid is bound to it, and validate, save, delete
    ''' and filter all read or change this same list.
    ''' </summary>
    Dim lst As New List(Of Inventory.Product)

    Sub New()
        MyBase.New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Resource texts are applied after InitializeComponent, because the group, column and
        ' button controls only exist once the designer code has run.
        LocalizeMe()

        ' Add any initialization after the InitializeComponent() call.
        Me.SetRTL()

        SplitContainerControl1.SetRTL()
        grpSave.SetRTL()
        grpSave.SetRTL()
        grpUploadData.SetRTL()
        grpValidate.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        grpSave.SetRes("Save")
        grpUploadData.SetRes("UploadData")
        grpValidate.SetRes("Validate")
        colHasError.SetRes("Error")

        btnOpenFile.SetRes("OpenFile")
        btnSave.SetRes("Save")
        btnValidate.SetRes("Validate")
    End Sub

    Private Sub BulkFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Colours the grid's conditional format rule named Format0 with the theme's odd-row
        ' colour.
        ThemeColorsMdl.SetColor(grdvData.FormatRules("Format0"), Model.Common.ThemeColorType.OddRowCell)
    End Sub

    Private Sub lnkDownload_Click(sender As Object, e As EventArgs) Handles lnkDownload.Click
        ' Opens the fixed template workbook with the system's default handler, so users get the
        ' expected column layout.
        System.Diagnostics.Process.Start("http://www.productsuite.example/public/Products_Template.xlsx")
    End Sub

    Private Sub ProgressStart()
        prg.Visible = True
        prg.EditValue = 0
        prg.Position = 0
        ' The bar's maximum is taken from lst.Count at call time, so each loop that calls this
        ' must add one to Position per item in lst.
        prg.Properties.Maximum = lst.Count
        ' DoEvents lets the bar repaint before the loop that follows blocks the UI thread.
        Application.DoEvents()
    End Sub

    Private Sub ProgressFinish()
        prg.Visible = False
        Application.DoEvents()
    End Sub

    Private Sub btnExcelFile_Click(sender As Object, e As EventArgs) Handles btnOpenFile.Click
        Try
            ' Only a non-Nothing table replaces the current rows; otherwise the existing list and
            ' grid stay as they were.
            Dim dt As DataTable = ExcelHelper.ReadData("", "Sheet1")
            If (dt Is Nothing = False) Then
                lst.Clear()
                grdData.DataSource = Nothing
                btnSave.Enabled = False
                grpSave.Visible = False

                ' Columns are mapped by position 0 to 9, not by header text. A blank or
                ' non-numeric cell in column 8 or 9 makes CDec throw; the catch then reports it
                ' while the grid stays unbound and lst holds only the rows read before that cell.
                For Each row As DataRow In dt.Rows
                    lst.Add(New Inventory.Product() With
                             {
                                 .ProductName = row(0).ToString,
                                 .SKU = row(1).ToString,
                                 .UPC = row(2).ToString,
                                 .ShortDescription = row(3).ToString,
                                 .LongDescription = row(4).ToString,
                                 .ProductTypeName = row(5).ToString,
                                 .SCMName = row(6).ToString,
                                 .CostMethodName = row(7).ToString,
                                 .FixedCOG = CDec(row(8)),
                                 .SalesPrice = CDec(row(9))
                             }
                    )
                Next

                grdData.DataSource = lst
                btnSave.Enabled = False
                ' Validate is shown and Save kept hidden, so freshly loaded data has to pass
                ' validation before it can be saved.
                grpValidate.Visible = True
                grpSave.Visible = False
                grpSave.Visible = False

            End If


        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub btnValidate_Click(sender As Object, e As EventArgs) Handles btnValidate.Click
        Try
            ProgressStart()

            For Each fileRow As Inventory.Product In lst

                ' Clearing first keeps messages from an earlier run from piling up when the same
                ' rows are validated again.
                fileRow.ErrorText = ""
                fileRow.HasError = False
                ' GetLookupId returns the -1 fallback when the name is not found. A row with an
                ' unknown product type and an unknown SCM ends up with two lines in ErrorText and
                ' HasError True.
                fileRow.ProductTypeId = Lookups.GetLookupId(Model.Common.LookupTypeEnum.ProductType, fileRow.ProductTypeName, True, -1)
                If (fileRow.ProductTypeId = -1) Then
                    fileRow.HasError = True
                    fileRow.ErrorText &= String.Format("Proudct Type: {0}" & vbCrLf, fileRow.ProductTypeName)
                End If

                fileRow.SCMId = Lookups.GetLookupId(Model.Common.LookupTypeEnum.SCM, fileRow.SCMName, True, -1)
                If (fileRow.SCMId = -1) Then
                    fileRow.HasError = True
                    fileRow.ErrorText &= String.Format("SCM: {0}" & vbCrLf, fileRow.SCMName)
                End If


                fileRow.CostMethodId = Lookups.GetLookupId(Model.Common.LookupTypeEnum.ProductCostMethod, fileRow.CostMethodName, True, -1)
                If (fileRow.CostMethodId = -1) Then
                    fileRow.HasError = True
                    fileRow.ErrorText &= String.Format("Cost Method: {0}" & vbCrLf, fileRow.CostMethodName)
                End If


                ' Only rows that passed all three lookups get the fixed values below, including
                ' the current user's company.
                If (fileRow.HasError = False) Then
                    fileRow.ProductId = -1
                    fileRow.ProductNo = ""
                    fileRow.CompanyId = CurrentUser.CurrentCompany.CompanyId
                    fileRow.AttributeSetId = -1
                    fileRow.BarcodeOptionId = 2
                    fileRow.ReorderPoint = 0
                    fileRow.ReorderQuantity = 0
                    fileRow.ServiceAccountId = -1
                    fileRow.PriceMethodId = 2
                    fileRow.SalesPerc = 0
                    fileRow.StrictToVendors = False
                    fileRow.DiscountApplies = False
                    fileRow.IsActive = True
                    fileRow.Photo = Nothing
                End If

                ' Refreshing inside the loop updates each row's error column as the progress bar
                ' advances.
                grdData.RefreshDataSource()

                prg.Position += 1
                Application.DoEvents()
            Next

            ' A single failing row keeps Save disabled; the user must remove it with Delete or fix
            ' the data and validate again.
            If lst.Exists(Function(x) x.HasError) Then
                XtraMessageBox.Show(Res.GetRes("SomeRecordsHaveErrors"), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                XtraMessageBox.Show(Res.GetRes("DataValidatedSuccessfully"), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                btnSave.Enabled = True
                grpSave.Visible = True
            End If



        Catch ex As Exception
            SMessage.Show(ex)
        Finally
            ProgressFinish()
        End Try
    End Sub

    Private Sub grdData_DoubleClick(sender As Object, e As EventArgs) Handles grdData.DoubleClick
        If (grdvData.GetFocusedRow Is Nothing = False) Then
            ' Shows the accumulated lookup messages for the focused row, or a plain notice if
            ' there are none.
            Dim errors As String = grdvData.GetFocusedRowCellValue("ErrorText").ToString()
            If (errors = "") Then
                XtraMessageBox.Show("No errors found.", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                XtraMessageBox.Show(errors, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try

            ProgressStart()
            Using wcfProvider As New WCFReference.WCFServiceProvider
                For Each item As Inventory.Product In lst
                    ' Rows flagged by validation are skipped, but the progress bar still advances
                    ' for them so it reaches its maximum.
                    If (item.HasError = False) Then
                        wcfProvider.Channel.ProductSave(item, PublicMdl.CurrentUser.UserId)
                    End If
                    prg.Position += 1
                    Application.DoEvents()
                Next
            End Using

            ' On an exception the catch skips this reset, leaving lst and the Save group as they
            ' were.
            btnSave.Enabled = False
            grpSave.Visible = False
            grpValidate.Visible = False
            lst.Clear()
            grdData.RefreshDataSource()
            XtraMessageBox.Show(Res.GetRes("DataSavedSuccessfully"), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs)
        ' Reports Cancel to a caller that opened the form as a dialog.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub grdvData_KeyDown(sender As Object, e As KeyEventArgs) Handles grdvData.KeyDown
        If (e.KeyCode = Keys.Delete AndAlso grdvData.GetFocusedRow Is Nothing = False) Then
            Dim corp As Inventory.Product = CType(grdvData.GetFocusedRow, Inventory.Product)
            ' The focused row is removed from lst itself, so it is dropped from validation and
            ' saving as well as from the grid.
            lst.Remove(corp)
            grdData.RefreshDataSource()
        End If
    End Sub

    Private Sub chkShowErrors_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowErrors.CheckedChanged
        If (chkShowErrors.Checked = True) Then
            ' When checked, only rows with HasError are bound; unchecking rebinds the full list.
            grdData.DataSource = lst.Where(Function(x) x.HasError = True)
        Else

            grdData.DataSource = lst
        End If
        grdData.RefreshDataSource()
    End Sub
End Class

' Generates product combinations for an attribute set and product through a remote service, shows
' them in a grid and saves the rows the user selects. Generate stores the returned table in dta
' and builds the grid columns from its layout of four-column blocks. Save reads the same block
' layout from dta, so it depends on Generate having run first. Both steps report any exception
' through SMessage instead of letting it escape.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Public Class GenerateProductsFrm
    Public Property AttributeSetId As Integer
    Public Property ProductId As Integer

    ''' <summary>
    ''' Table from the latest Generate call; it is both the grid's data source and the layout
    ''' reference that Save reads.
    ''' </summary>
    Dim dta As DataTable
    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        Me.lblProductName.SetRes("ProductName", ":")
        Me.btnGenerateProducts.SetRes("Generate")
        Me.btnSave.SetRes("Save")
    End Sub

    Private Sub btnGenerateProducts_Click(sender As Object, e As EventArgs) Handles btnGenerateProducts.Click
        Generate()
    End Sub

    Private Sub Generate()
        Try
            ' Clears the old columns so that running Generate again does not stack duplicate
            ' columns.
            Me.grdvCombinations.Columns.Clear()

            Using wcf As New WCFReference.WCFServiceProvider
                ' Apostrophes are removed from the typed name before it is sent.
                dta = wcf.channel.ProductGenerate(Me.AttributeSetId, Me.ProductId, Me.txtProductName.Text.Replace("'", ""))
            End Using

            AddGridCol(Me.grdvCombinations, "ProductName", "Product Name", True)
            AddGridCol(Me.grdvCombinations, "SKU", "SKU", True)
            AddGridCol(Me.grdvCombinations, "UPC", "UPC", True)

            If dta.Rows.Count > 0 Then
                Dim firstRow As DataRow = dta.Rows(0)

                ' Treats the data columns as blocks of four. Each block adds one read-only column
                ' bound to its fourth column, captioned with the first row's value in its second
                ' column. With 8 columns, i is 0 and then 4, which binds columns 3 and 7.
                For i As Integer = 0 To dta.Columns.Count - 4 Step 4
                    AddGridCol(Me.grdvCombinations, dta.Columns(i + 3).ColumnName, firstRow(i + 1).ToString, False)
                Next
            End If

            Me.grdCombinations.DataSource = dta
            Me.lblTotal.Caption = String.Format(Res.GetRes("XRecords", ""), dta.Rows.Count)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    Private Sub AddGridCol(grdView As DevExpress.XtraGrid.Views.Grid.GridView, FieldName As String, FieldCaption As String, AllowEdit As Boolean)
        Dim col As DevExpress.XtraGrid.Columns.GridColumn = grdView.Columns.AddVisible(FieldName, FieldCaption)
        col.Name = "col" & FieldName
        col.FieldName = FieldName
        col.Caption = FieldCaption
        col.Width = 70
        col.OptionsColumn.AllowEdit = AllowEdit
        grdView.Columns.Add(col)
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim mResult As DialogResult = XtraMessageBox.Show(String.Format(Res.GetRes("XProductsWillBeSaved"), grdvCombinations.GetSelectedRows.Count, vbNewLine), Me.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If (mResult = Windows.Forms.DialogResult.Yes) Then
                Dim selectedRows As Integer() = grdvCombinations.GetSelectedRows
                Dim dra As DataRow
                Dim product As New Model.Inventory.Product
                Dim category As String = ""

                Using wcf As New WCFReference.WCFServiceProvider
                    ' Opens one service connection for all selected rows. The same product object
                    ' is refilled and sent for each row.
                    For Each row In selectedRows
                        dra = grdvCombinations.GetDataRow(row)
                        For i As Integer = 0 To dta.Columns.Count - 4 Step 4
                            ' Builds one "col{first}={third}," pair per block, for example
                            ' "colA=x,colB=y," over two blocks. The trailing comma is then
                            ' trimmed.
                            category += String.Format("col{0}={1},", dra(i), dra(i + 2))
                        Next

                        If category <> "" Then
                            category = category.Substring(0, category.Length - 1)
                        End If

                        product.ProductId = Me.ProductId
                        product.ProductName = dra("ProductName").ToString.Replace("'", "")
                        product.SKU = dra("SKU").ToString.Replace("'", "")
                        product.UPC = dra("UPC").ToString.Replace("'", "")

                        wcf.channel.ProductGenerateSave(category, product)
                        ' Resets the string so pairs from one row do not carry into the next.
                        category = ""
                    Next
                End Using
                XtraMessageBox.Show(String.Format(Res.GetRes("XProductsSaved"), selectedRows.Count), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

End Class

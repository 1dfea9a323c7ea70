' Manages the product form's pricing, costing, variation and child-product controls. Choice
' editors switch which fields are editable and feed into one another: the product type sets
' ddlSCM, whose change handler clears the fixed cost and service account and may force
' ddlCostMethod to 4, which then decides whether txtFixedCOG is editable. Each grid stores its
' focused item in a form field (FocusedRow, FocusedRowChild) that its key handler reads. Delete
' sets IsDeleted and refreshes, and a custom row filter hides flagged rows. Text boxes copy the
' SKU into empty fields, and the print button sends the product id to a barcode label report.
Partial Public Class ProductFrm
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Invoice"
#Region "Variables"
#End Region

    ' Variations
    Private Sub tabProduct_Click(sender As Object, e As EventArgs) Handles tabProduct.Click
    End Sub

    Private Sub rdoPriceMethod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdoPriceMethod.SelectedIndexChanged
        ' Exactly one of percentage or price is editable for methods 1 and 2, and neither for 3.
        ' Any other value leaves both ReadOnly flags unchanged.
        Select Case CInt(rdoPriceMethod.EditValue)
            Case 1 ' Sales Percentage 
                txtSalesPerc.ReadOnly = False
                txtSalePrice.ReadOnly = True
            Case 2 ' Sales Price
                txtSalesPerc.ReadOnly = True
                txtSalePrice.ReadOnly = False
            Case 3 ' No Pricing
                txtSalesPerc.ReadOnly = True
                txtSalePrice.ReadOnly = True
        End Select
    End Sub
    Private Sub ddlProductType_EditValueChanged(sender As Object, e As EventArgs) Handles ddlProductType.EditValueChanged
        ' Each assignment to ddlSCM.EditValue runs ddlSCM_EditValueChanged when the value changes.
        ' For example, choosing type 2 sets SCM 4, which forces cost method 4 and enables the
        ' service account, and locks the SCM box. Only type 4 hides the children tab.
        Select Case CInt(ddlProductType.EditValue)
            Case 1 ' Standard Product
                ddlSCM.EditValue = 2  'WAC
                ddlSCM.ReadOnly = False
                tabProductChildren.PageVisible = True
            Case 2 ' Shop Service
                ddlSCM.EditValue = 4  'Fix
                ddlSCM.ReadOnly = True
                tabProductChildren.PageVisible = True
            Case 3 ' Product Kit
                ddlSCM.EditValue = 2  'WAC
                ddlSCM.ReadOnly = False
                tabProductChildren.PageVisible = True
            Case 4 ' Product Service
                ddlSCM.EditValue = 2  'WAC
                ddlSCM.ReadOnly = False
                tabProductChildren.PageVisible = False
        End Select
    End Sub
    Private Sub ddlSCM_EditValueChanged(sender As Object, e As EventArgs) Handles ddlSCM.EditValueChanged
        Dim scm As Integer
        ' Both resets run on every SCM change, including changes made by
        ' ddlProductType_EditValueChanged, so a previously entered fixed cost is lost.
        txtFixedCOG.Value = 0
        qbServiceAccountId.EditValue = -1
        scm = CInt(ddlSCM.EditValue)
        Select Case scm
            Case 1, 2   'standard or WAC 
                ddlCostMethod.ReadOnly = False
                qbServiceAccountId.QBEnabled = False
            Case 3, 4 ' FIFO or fixed
                ' Setting the cost method to 4 runs ddlCostMethod_EditValueChanged if the value
                ' actually changes.
                ddlCostMethod.EditValue = 4
                ddlCostMethod.ReadOnly = True
                ' This is also set directly, so the box becomes editable even when ddlCostMethod
                ' already held 4 and raises no change event.
                txtFixedCOG.ReadOnly = False
                qbServiceAccountId.QBEnabled = True
        End Select

    End Sub
    Private Sub ddlCostMethod_EditValueChanged(sender As Object, e As EventArgs) Handles ddlCostMethod.EditValueChanged
        Select Case CInt(ddlCostMethod.EditValue)
            Case 4 ' fixed
                txtFixedCOG.ReadOnly = False
            Case Else
                txtFixedCOG.ReadOnly = True
        End Select
    End Sub

    Private Sub BindObjItems()
        ' RefreshData reruns grdvVariations_CustomRowFilter, so a row just flagged IsDeleted
        ' disappears from view.
        grdvVariations.RefreshData()
    End Sub

    Private Sub grdvVariations_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdvVariations.CustomRowFilter
        ' Rows marked deleted are hidden rather than removed, so the object stays in the bound
        ' list with its IsDeleted flag set. Handled = True makes this decision override the grid's
        ' own filtering.
        Dim row As Model.Inventory.ProductVariation = CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).DataController.GetListSourceRow(e.ListSourceRow), Model.Inventory.ProductVariation)
        If Not row Is Nothing AndAlso row.IsDeleted Then
            e.Visible = False
            e.Handled = True
        End If
    End Sub
    Private Sub grdvVariations_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grdvVariations.InitNewRow
        ' This makes the new-item row the focused variation that the KeyDown handler works on.
        RefreshFocusedRow()
    End Sub
    Private Sub grdvVariations_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdvVariations.FocusedRowChanged
        RefreshFocusedRow()
    End Sub

    Private Sub RefreshFocusedRow()
        Try
            ' The focused item is stored in FocusedRow so the key handler can act on it without
            ' querying the grid again.
            FocusedRow = CType(grdvVariations.GetRow(grdvVariations.FocusedRowHandle), Model.Inventory.ProductVariation)

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdvVariations.KeyDown
        Try
            ' When nothing is cached yet, the grid is queried again before the key is handled.
            If IsNothing(FocusedRow) Then
                Dim ls As System.ComponentModel.BindingList(Of Model.Inventory.ProductVariation) = grdVariations.DataSource
                RefreshFocusedRow()
            End If

            If FocusedRow IsNot Nothing Then
                If e.KeyCode = Keys.Delete Then
                    ' Delete is a soft delete: the object stays in the data source, and only the
                    ' row filter hides it.
                    FocusedRow.IsDeleted = True
                    BindObjItems()
                End If

            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ' Children
    Private Sub BindObjItemsChild()
        grdvChildren.RefreshData()
    End Sub

    Private Sub grdvChildren_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles grdvChildren.CustomRowFilter
        Dim row As Model.Inventory.ProductChild = CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).DataController.GetListSourceRow(e.ListSourceRow), Model.Inventory.ProductChild)
        If Not row Is Nothing AndAlso row.IsDeleted Then
            e.Visible = False
            e.Handled = True
        End If
    End Sub
    Private Sub grdvChildren_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdvChildren.FocusedRowChanged
        RefreshFocusedRowChild()
    End Sub

    Private Sub RefreshFocusedRowChild()
        Try
            ' This field is read and updated by grdvChildren_KeyDown.
            FocusedRowChild = CType(grdvChildren.GetRow(grdvChildren.FocusedRowHandle), Model.Inventory.ProductChild)

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdvChildren_KeyDown(sender As Object, e As KeyEventArgs) Handles grdvChildren.KeyDown
        Try
            ' With no focused child, any key first appends a child with Quantity 1 to the bound
            ' list and focuses it, so the F1 and Delete branches below have a row to act on.
            If IsNothing(FocusedRowChild) Then
                Dim ls As System.ComponentModel.BindingList(Of Model.Inventory.ProductChild) = grdChildren.DataSource
                ls.Add(New Model.Inventory.ProductChild With {.Quantity = 1})
                RefreshFocusedRowChild()
            End If

            If FocusedRowChild IsNot Nothing Then
                If e.KeyCode = Keys.F1 Then
                    ' F1 opens the product browser only while the product column is focused.
                    If grdvChildren.FocusedColumn.Name = colProduct.Name Then
                        Dim rows = QBrowse.ShowListViewProducts(Model.Inventory.ProductListTargetEnum.ProductChild, -1, -1)
                        If rows IsNot Nothing Then
                            With CType(grdChildren.DataSource, System.ComponentModel.BindingList(Of Model.Inventory.ProductChild))
                                ' The browser's first result fills the focused child. Because
                                ' first becomes True after the first pass, each later result gets
                                ' a new ProductChild. For example, choosing three products updates
                                ' the focused line and appends two new lines.
                                Dim ch = FocusedRowChild ' refresh set current to new line if the current is empty or exist others
                                Dim first As Boolean = False
                                For Each row As Model.Inventory.Product In rows
                                    If IsNothing(ch) OrElse first Then
                                        ch = New Model.Inventory.ProductChild()
                                        .Add(ch)
                                    End If
                                    ch.ChildProductId = row.ProductId
                                    ch.ChildProductName = row.ProductName
                                    first = True
                                Next
                            End With
                            ' Marks the document as changed so the edits count as unsaved.
                            DetailsBarCtl1.SetMode(DetailsBarCtl.DocMode.Changed)
                            grdvChildren.RefreshData()
                            ' After the refresh, the cached focused child is read again, because
                            ' rows may have been added.
                            RefreshFocusedRowChild()
                        End If
                    End If
                ElseIf e.KeyCode = Keys.Delete Then
                    FocusedRowChild.IsDeleted = True
                    BindObjItemsChild()
                End If

            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub txtSKU_Leave(sender As Object, e As EventArgs) Handles txtSKU.Leave
        ' The SKU fills the UPC and the product name only when they are empty, so values already
        ' typed are kept.
        If txtUPC.Text = "" Then
            txtUPC.Text = txtSKU.Text
        End If
        ' and product name
        If txtProductName.Text = "" Then
            ' Setting Text here does not raise txtProductName.Leave, so the short description is
            ' filled only when the user leaves the name box.
            txtProductName.Text = txtSKU.Text
        End If
    End Sub
    Private Sub txtProductName_Leave(sender As Object, e As EventArgs) Handles txtProductName.Leave
        ' auto fill the description as well
        If txtShortDescription.Text = "" Then
            txtShortDescription.Text = txtProductName.Text
        End If
    End Sub

    Private Sub btnBarcodePrint_Click(sender As Object, e As EventArgs) Handles btnBarcodePrint.Click
        BarcodeLabelesPrint(FReport.ReportDestination.PrintPreview)
    End Sub


    Private Sub BarcodeLabelesPrint(dest As FReport.ReportDestination)
        Try
            ' A missing object or a ProductId of -1 means there is no product id to print, and
            ' nothing happens.
            If Not obj Is Nothing AndAlso obj.ProductId <> -1 Then
                Using rpt As New FastReport.Report()
                Dim Params As List(Of Model.Common.ReportParameter) = New List(Of Model.Common.ReportParameter)
                Params.Add(New Model.Common.ReportParameter With {.ParameterName = "ProductIds", .ParameterValue = obj.ProductId.ToString})
                ' The other source ids are passed as -1, the same value the form treats as "no id"
                ' for products.
                Params.Add(New Model.Common.ReportParameter With {.ParameterName = "InvoiceId", .ParameterValue = "-1"})
                Params.Add(New Model.Common.ReportParameter With {.ParameterName = "TransId", .ParameterValue = "-1"})
                Params.Add(New Model.Common.ReportParameter With {.ParameterName = "CountSheetId", .ParameterValue = "-1"})
                ' The checkbox is turned into the string "1" or "0" for the report parameter.
                Params.Add(New Model.Common.ReportParameter With {.ParameterName = "WithSalesPrice", .ParameterValue = IIf(chkPrintSalesPrice.Checked = True, "1", "0").ToString})
                Params.Add(New Model.Common.ReportParameter With {.ParameterName = "CurrencyCode", .ParameterValue = PublicMdl.CurrentUser.CurrentCompany.LCCurrencyCode})
                ' The form title, report name, parameter list and chosen destination are passed to
                ' FReport.Show. The print button uses print preview.
                FReport.Show(Me.Text, "inProductBarcodeRpt", Params, dest, "")
                End Using
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
#End Region


End Class

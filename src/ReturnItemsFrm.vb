' A dialog that finds one purchase, sales or point-of-sale invoice and lets the user pick lines
' from it to return. The transaction type set before the form loads decides three things: the
' search code, the caption of the party label and which invoice model is used. A search from the
' text box or the find button goes to the service. A single hit, or one picked from a list dialog,
' is loaded and bound to the grid. On OK, the selected lines with a valid return quantity are
' gathered into the public list for that type, and the form closes with OK so the caller can read
' them.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.Model.POS
Imports LORSAZO.WCFReference

Public Class ReturnItemsFrm

    ''' <summary>
    ''' Must be set by the caller before the form is shown, because Load reads it to pick FormCode;
    ''' a value outside the three handled cases leaves FormCode as Nothing.
    ''' </summary>
    Public TransType As fnTransType
    Private FormCode As String
    ''' <summary>
    ''' Filled by the OK button for purchase and sales invoices, while the POS list below is filled
    ''' only for point-of-sale invoices, so the caller reads the list that matches TransType.
    ''' </summary>
    Public lstSelectedItems As List(Of Model.Finance.InvoiceItem) = New List(Of Model.Finance.InvoiceItem)
    Public lstPOSSelectedItems As List(Of LORSAZO.Model.POS.InvoiceItem) = New List(Of LORSAZO.Model.POS.InvoiceItem)
    ''' <summary>
    ''' Holds the last loaded invoice; the OK handler looks up the selected lines in its
    ''' InvoiceItems, so a search must load an invoice first.
    ''' </summary>
    Public objInvoice As Model.Finance.Invoice
    Public objPOSInvoice As Model.POS.Invoice

#Region "Private Methods"
    Private Sub ReturnItemsFrm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' The form code tells the quick-search service which kind of invoice to search.
        Select Case TransType
            Case fnTransType.PurchaseInvoice
                FormCode = "fnPurchaseInvoice"
                lblRefName.SetRes("Vendor", ":")
            Case fnTransType.SalesInvoice
                FormCode = "fnSalesInvoice"
                lblRefName.SetRes("Customer", ":")
            Case fnTransType.POSSalesInvoice
                FormCode = "psSalesInvoice"
                lblRefName.SetRes("Customer", ":")
        End Select

        Call ThemeColorsMdl.SetColor(colQuantity, ThemeColorType.EditableColumns)
        Call ThemeColorsMdl.SetColor(colUnitPrice, ThemeColorType.InfoEditableColumns)
        Call ThemeColorsMdl.SetColor(colLineTotal, ThemeColorType.InfoEditableColumns)
        Call ThemeColorsMdl.SetColor(colReturnQty, ThemeColorType.HighlightColumns) 'ReturnQuantity
    End Sub
    Private Sub QuickSearch()
        Try

            Dim Filter As String = txtSearch.Text
            ' An empty search box does nothing, with no message and no service call.
            If Filter = "" Then Exit Sub


            Using objWCF = New WCFServiceProvider
                Dim lstQuickSearch As List(Of Model.Common.QuickSearchResult) =
                    objWCF.channel.QuickSearch(PublicMdl.CurrentUser.CurrentCompany.CompanyId, PublicMdl.CurrentUser.UserId, FormCode, Filter)

                ' Branches on hit count: zero warns and refocuses the box, one loads at once, 2 to
                ' 100 open a picker, and more than 100 (for example 101) shows the MoreThan100
                ' message and refocuses.
                Select Case lstQuickSearch.Count
                    Case 0
                        XtraMessageBox.Show(PublicMdl.Res.GetRes("NoResultFound", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Call SearchSetFocus()
                    Case 1
                        Call LoadInvoice(lstQuickSearch(0).RecordId)

                    Case Else

                        If lstQuickSearch.Count > 100 Then
                            Call XtraMessageBox.Show(PublicMdl.Res.GetRes("MoreThan100", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Call SearchSetFocus()

                        Else
                            Dim frm As New QuickSearchFrm
                            frm.lstQuickSearch = lstQuickSearch
                            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Dim RecordId As Integer = frm.RecordId
                                Call LoadInvoice(RecordId)
                            Else
                                Call SearchSetFocus()
                            End If
                            ' The picker is disposed whether the user confirmed or cancelled it.
                            frm.Dispose()
                        End If


                End Select

            End Using
        Catch ex As Exception
            Call SMessage.Show(ex, "")
        End Try

    End Sub
    Private Sub LoadInvoice(ByVal InvoiceId As Integer)
        Try
            Using objWCF As WCFServiceProvider = New WCFServiceProvider

                If TransType = fnTransType.POSSalesInvoice Then
                    ' POS invoices come from a separate call with -1 as its first argument, and
                    ' the party box is cleared because no name is taken from the POS model.
                    objPOSInvoice = objWCF.channel.POSInvoiceRow(-1, InvoiceId)
                    txtRefName.Text = ""
                    grdLines.DataSource = objPOSInvoice.InvoiceItems
                Else
                    objInvoice = objWCF.channel.InvoiceRow(InvoiceId)
                    txtRefName.Text = objInvoice.RefFullName
                    ' Binding the item list makes the grid edit these same line objects, so the
                    ' return quantities typed in the grid are what the OK handler reads.
                    grdLines.DataSource = objInvoice.InvoiceItems
                End If
            End Using

        Catch ex As Exception
            Call SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then Call QuickSearch()
    End Sub
    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        Call QuickSearch()
    End Sub
    Private Sub SearchSetFocus()
        txtSearch.Focus()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' A Cancel result tells the caller to ignore the selection lists.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Try
            ' Only lines selected in the grid are considered, identified by their InvoiceItemId.
            Dim SelectedIds As List(Of Integer) = grdView.GetSelectedIdsList("InvoiceItemId")

            If TransType = fnTransType.POSSalesInvoice Then

                For Each InvoiceItemId In SelectedIds
                    Dim objLine As Model.POS.InvoiceItem =
                    objPOSInvoice.InvoiceItems.FirstOrDefault(Function(x) x.InvoiceItemId = InvoiceItemId)

                    ' A line is kept only if its return quantity is positive and no more than
                    ' EligibleToReturn; with 3 eligible, a return of 2 is kept, while 0 or 4 is
                    ' dropped without a message.
                    If objLine.ReturnQuantity > 0 AndAlso objLine.ReturnQuantity <= objLine.EligibleToReturn Then
                        lstPOSSelectedItems.Add(objLine)
                    End If
                Next

            Else
                For Each InvoiceItemId In SelectedIds

                    Dim objLine As Model.Finance.InvoiceItem =
                    objInvoice.InvoiceItems.FirstOrDefault(Function(x) x.InvoiceItemId = InvoiceItemId)

                    If objLine.ReturnQuantity > 0 AndAlso objLine.ReturnQuantity <= objLine.EligibleToReturn Then
                        lstSelectedItems.Add(objLine)
                    End If
                Next
            End If


            ' If no line passed the check, the dialog stays open with a warning so the user can
            ' change the quantities.
            If lstSelectedItems.Count = 0 AndAlso lstPOSSelectedItems.Count = 0 Then
                XtraMessageBox.Show("No Items selected", ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            DialogResult = Windows.Forms.DialogResult.OK
            Close()

        Catch ex As Exception
            Call SMessage.Show(ex, "")
        End Try
    End Sub

#End Region

End Class

' Lets the user find an existing purchase or sales transaction through a service quick search,
' shows its lines in a grid, and hands back the lines chosen for return. The caller sets TransType
' before the form loads, because Load derives FormCode and the labels from it, and FormCode then
' scopes every quick search. QuickSearch either loads a single match directly or lets the user
' pick from a list, and LoadTrans fills objTrans and binds its items to the grid. On OK, the
' selected grid rows are matched back to objTrans and the valid ones are collected in
' lstSelectedItems for the caller.
Imports DevExpress.XtraEditors

Public Class InventoryReturnItemsFrm
    Public TransType As Model.Inventory.inTransType
    Private FormCode As String
    ''' <summary>
    ''' Filled only by btnOK_Click; the caller reads it after the dialog closes with OK.
    ''' </summary>
    Public lstSelectedItems As New List(Of Model.Inventory.TransItem)
    Public objTrans As Model.Inventory.Trans


    Private Sub InventoryReturnItemsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Any other TransType leaves FormCode unset and the labels unchanged.
        Select Case TransType
            Case Model.Inventory.inTransType.inPurchaseStockIn
                FormCode = "inPurchaseStockIn"
                lblTransNo.Text = "Purchase Trans. #"
                SetRes(lblRefName, "Vendor", ":")
            Case Model.Inventory.inTransType.inSalesStockOut
                FormCode = "inSalesStockOut"
                lblTransNo.Text = "Sales Trans. #"
                SetRes(lblRefName, "Customer", ":")
        End Select

        SetColor(colQuantity, Model.Common.ThemeColorType.ThemeGreen)
        SetColor(colUnitCost, Model.Common.ThemeColorType.ThemeOrange)
        SetColor(colLineTotal, Model.Common.ThemeColorType.ThemeOrange)
        SetColor(colReturnQty, Model.Common.ThemeColorType.ThemeDark)

    End Sub

    Private Sub QuickSearch()
        Try
            Dim SearchText = txtSearch.Text
            ' Empty text skips the service call entirely.
            If SearchText = "" Then Exit Sub

            Using proxy As New WCFReference.WCFServiceProvider
                Dim channel = proxy.channel
                Dim lstSearch = channel.QuickSearch(CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, FormCode, SearchText)

                ' The match count picks the flow: 1 match loads at once, 50 open the picker, and
                ' 101 only show a message.
                Select Case lstSearch.Count
                    Case 0
                        XtraMessageBox.Show(Res.GetRes("NoResultFound", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        SearchSetFocus()
                    Case 1
                        LoadTrans(lstSearch.Item(0).RecordId)
                    Case Else
                        If lstSearch.Count > 100 Then
                            XtraMessageBox.Show(Res.GetRes("MoreThan100", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            SearchSetFocus()
                        Else
                            Dim quickFrm As New QuickSearchFrm
                            quickFrm.lstQuickSearch = lstSearch
                            If quickFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                Dim RecId = quickFrm.RecordId
                                LoadTrans(RecId)
                            Else
                                SearchSetFocus()
                            End If
                        End If
                End Select



            End Using

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub LoadTrans(TransId As Integer)
        Try
            Using proxy As New WCFReference.WCFServiceProvider
                ' objTrans is replaced here, and btnOK_Click looks up the selected rows in it, so
                ' it must match what the grid shows.
                objTrans = proxy.channel.TransRow(TransId)
                txtRefName.Text = objTrans.RefFullName
                grdLines.DataSource = objTrans.TransItems


            End Using
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub



    ''' <summary>
    ''' Enter runs the same search as the Find button.
    ''' </summary>
    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown

        If e.KeyCode = Keys.Enter Then
            QuickSearch()
        End If
    End Sub

    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        QuickSearch()
    End Sub

    Private Sub SearchSetFocus()
        txtSearch.Focus()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        Try
            Dim lstTransItemIds = GetSelectedIdsList(grdView, "TransItemId")

            ' Each selected TransItemId is matched back to its item in objTrans.TransItems.
            For Each transId In lstTransItemIds
                Dim itm = objTrans.TransItems.FirstOrDefault(Function(x) x.TransItemId = transId)
                ' A line is kept only when its return quantity is positive and no more than what
                ' is eligible. With 5 eligible, a return of 3 is kept, while 0 or 6 is skipped
                ' without a message.
                If itm.ReturnQuantity > 0 AndAlso itm.ReturnQuantity <= itm.EligibleToReturn Then
                    lstSelectedItems.Add(itm)
                End If
            Next

            ' This also catches the case where rows were selected but every one failed the
            ' quantity check.
            If lstSelectedItems.Count = 0 Then
                XtraMessageBox.Show("No Items selected", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

End Class

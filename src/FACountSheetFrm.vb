' Runs a fixed-asset count: the company's item list is loaded from the WCF service into the grid,
' a scanned key marks a matching item as counted, and the count status is saved or reset through
' the service. The list held in lst is the shared state: BindData replaces it, while scans and
' grid edits change its items and set HasChanged. Save sends that list back to the service.
' Barcode labels are printed for the rows selected in the grid.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports FastReport
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.WCFReference

Public Class FACountSheetFrm

    ''' <summary>
    ''' Stays Nothing until BindData runs on load, and the scan handler relies on it being filled.
    ''' </summary>
    Dim lst As List(Of FAItem)

    Private Sub FACountSheetFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grdvData.InitiateGridView()

        ddlStatus.FillLookup(LookupTypeEnum.FixedAssetCountStatus)

        BindData()

        'Theme Colors
        colItemName.SetColor(ThemeColorType.Green1)
        colItemNo.SetColor(ThemeColorType.Green1)
        colBarcodeNo.SetColor(ThemeColorType.Brown2)
        colSerialNo.SetColor(ThemeColorType.Brown2)
        colItemDescription.SetColor(ThemeColorType.Brown7)
        colLocation.SetColor(ThemeColorType.Brown7)
        colCategory.SetColor(ThemeColorType.Brown7)
    End Sub

    Private Sub BindData()
        Using _service As New WCFServiceProvider
            ' Each call replaces lst with a fresh list from the service, so any changes not yet
            ' saved are discarded.
            lst = _service.Channel.FAItemList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, False)
        End Using

        grdData.DataSource = lst
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub

    Private Sub txtBarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim key = txtBarcode.Text

            ' An empty Enter clears any find filter left over from an earlier scan that matched
            ' several items.
            If key = "" Then
                grdvData.FindFilterText = ""
                Exit Sub
            End If

            ' The key is compared exactly against three fields, so one scan can match several
            ' items.
            Select Case lst.Where(Function(x)
                                      Return (x.BarcodeNo = key OrElse x.SerialNo = key OrElse x.ItemNo = key)
                                  End Function).Count
                Case 0
                    XtraMessageBox.Show("Item not found", ProductName, MessageBoxButtons.OK,
                                        MessageBoxIcon.Warning)

                Case 1
                    ' Runs the same filter again to take its only match.
                    Dim item = lst.Where(Function(x)
                                             Return (x.BarcodeNo = key OrElse x.SerialNo = key OrElse x.ItemNo = key)
                                         End Function)(0)

                    ' Sets status id 2 and flags the item. A List(Of T) raises no change
                    ' notifications, so RefreshDataSource is needed before the grid shows the new
                    ' value.
                    item.CountStatusId = 2
                    item.HasChanged = True
                    grdData.RefreshDataSource()

                    ' The box is cleared only after a successful match, ready for the next scan.
                    ' When no item or several items match, the text is left in place.
                    txtBarcode.Text = ""

                Case Else
                    ' Filters the grid to the key so the user can find the intended item among the
                    ' matches.
                    grdvData.FindFilterText = key
                    XtraMessageBox.Show("Multiple items found", ProductName, MessageBoxButtons.OK,
                                        MessageBoxIcon.Warning)
            End Select
        End If
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Try
            If XtraMessageBox.Show("Are you sure to reset count status for all items?", ProductName,
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Using _service As New WCFServiceProvider
                    _service.Channel.FAItemCountStatusReset(PublicMdl.CurrentUser.CurrentCompany.CompanyId,
                                                            PublicMdl.CurrentUser.UserId)
                End Using

                ' Reloads the list so the grid shows the reset status from the server.
                BindData()

                XtraMessageBox.Show("Count Sheet has been reset.", ProductName,
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdvData_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdvData.CellValueChanged
        Dim row As FAItem
        Dim view As ColumnView = grdvData
        row = view.GetRow(e.RowHandle)
        ' Any cell edit flags the row's FAItem, the same way a scan does.
        row.HasChanged = True
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Using _service As New WCFServiceProvider
                ' The whole list is sent, not just the changed rows. Each item carries its own
                ' HasChanged flag.
                _service.Channel.FAItemCountStatusSave(lst, PublicMdl.CurrentUser.UserId)
                XtraMessageBox.Show("Count Sheet saved successfully.", ProductName,
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Using
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnBarcodePrint_Click(sender As Object, e As EventArgs) Handles btnBarcodePrint.Click
        Me.BarcodeLabelesPrint(FReport.ReportDestination.PrintPreview)
    End Sub

    Private Sub BarcodeLabelesPrint(ByVal dest As FReport.ReportDestination)
        Try
            Dim itemIds = grdvData.GetSelectedIds("ItemId")

            ' GetSelectedIds returns the selected ItemId values as one string. An empty string
            ' means no rows are selected.
            If itemIds <> "" Then
                Dim report As New Report
                Dim list As New List(Of ReportParameter)
                list.Add(New ReportParameter() With {.ParameterName = "ItemIds", .ParameterValue = itemIds})

                ' The ids string goes to the fnFAItemBarcodeRpt report as its ItemIds parameter.
                FReport.Show(Me.Text, "fnFAItemBarcodeRpt", list, dest)
            Else
                Call XtraMessageBox.Show("No Items selected!", ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub
End Class

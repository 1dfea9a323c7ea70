' Prints barcode labels for the loaded invoice, edits its picking list through a dialog, and
' reacts to the recurrence check boxes. Label printing sends a report named inProductBarcodeRpt
' four named string parameters, of which only InvoiceId comes from the record. The picking list is
' copied back from the dialog only when it returns OK and the invoice is not posted, after which
' the document is marked changed. Both actions do nothing unless an invoice object is loaded and
' its id is not -1.
Imports System.ServiceModel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports FastReport
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.Model.Inventory
Imports LORSAZO.UI.Utils

Partial Public Class InvoiceFrm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' dest is passed straight to FReport.Show to choose the output; any exception is shown with
    ''' SMessage instead of being raised.
    ''' </summary>
    Private Sub BarcodeLabelesPrint(dest As FReport.ReportDestination)
        Try
            If obj IsNot Nothing Then
                If obj.InvoiceId <> -1 Then
                    Dim rptcp As New Report
                    Dim plist As New List(Of ReportParameter)
                    'Report Extra Parameter
                    Dim p3 As New ReportParameter
                    p3.ParameterName = "ProductIds"
                    p3.ParameterValue = ""
                    plist.Add(p3)

                    Dim p4 As New ReportParameter
                    p4.ParameterName = "InvoiceId"
                    p4.ParameterValue = obj.InvoiceId.ToString()
                    plist.Add(p4)

                    ' TransId and CountSheetId are always sent as "-1" and ProductIds as empty, so
                    ' only InvoiceId differs between calls.
                    Dim p5 As New ReportParameter
                    p5.ParameterName = "TransId"
                    p5.ParameterValue = "-1"
                    plist.Add(p5)

                    Dim p6 As New ReportParameter
                    p6.ParameterName = "CountSheetId"
                    p6.ParameterValue = "-1"
                    plist.Add(p6)

                    FReport.Show(Text, "inProductBarcodeRpt", plist, dest, "")
                End If
            End If


        Catch exp As Exception
            SMessage.Show(exp, "")
        End Try
    End Sub

    Private Sub btnPickingList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPickingList.Click
        If obj IsNot Nothing Then

            If obj.InvoiceId <> -1 Then

                Using ifrm As New ItemPickListFrm
                ' The dialog receives _RecordId as its invoice id, not obj.InvoiceId.
                ifrm.InvoiceId = _RecordId
                ifrm.ObjPickList = obj.ItemPickList
                ifrm.Text = "Picking List"

                If ifrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If Not obj.IsPosted Then
                        ' The list is cleared and rebuilt with new ItemPick objects, so the
                        ' invoice keeps its own copies rather than the dialog's instances.
                        obj.ItemPickList.Clear()

                        For Each pik In ifrm.lstPickList
                            obj.ItemPickList.Add(New ItemPick With {
                                                     .IsCollected = pik.IsCollected,
                                                     .IsDeleted = pik.IsDeleted,
                                                     .PickId = pik.PickId,
                                                     .ProductId = pik.ProductId,
                                                     .RefId = pik.RefId,
                                                     .RefName = pik.RefName,
                                                     .WarehouseId = pik.WarehouseId,
                                                     .ProductNo = pik.ProductNo
                                                     })
                        Next

                        ' Reached only when the list was rebuilt; a cancelled dialog or a posted
                        ' invoice leaves the mode untouched.
                        DetailsBarCtl1.SetMode(DetailsBarCtl.DocMode.Changed)

                    End If
                End If
                End Using

            End If

        End If
    End Sub

    ''' <summary>
    ''' The end date controls are hidden while chkRecNeverExpires is checked and shown again when it
    ''' is cleared.
    ''' </summary>
    Private Sub chkRecIsAutoStop_CheckedChanged(sender As Object, e As EventArgs) Handles chkRecNeverExpires.CheckedChanged
        Me.lblRecEndingDate.Visible = Not chkRecNeverExpires.Checked
        Me.dtpRecEndDate.Visible = Not chkRecNeverExpires.Checked
    End Sub

    ''' <summary>
    ''' Every toggle marks the document changed, including one that restores the earlier state.
    ''' </summary>
    Private Sub chkIsRecurring_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsRecurring.CheckedChanged
        DetailsBarCtl1.SetMode(DetailsBarCtl.DocMode.Changed)
    End Sub

End Class

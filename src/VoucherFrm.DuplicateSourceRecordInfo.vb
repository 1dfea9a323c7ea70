' Adds the voucher form's secondary actions: turning the loaded voucher into an unsaved copy,
' opening the document a voucher came from, numbering grid rows, exporting the grid, and showing
' record audit details. The handlers share the form's state, chiefly the loaded Vhr object, the
' VhrId field and the editors, so the duplicate handler resets the object and the matching
' controls together before SetVhrStatus runs. The record-info property fills tooltip items by
' fixed position, and the log button reads VhrId, which duplication sets to -1.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Imports FastReport
Imports System.Drawing

Imports LORSAZO.Model
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance
Imports LORSAZO.Model.Inventory

Imports LORSAZO.WCFInterface

Partial Public Class VoucherFrm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Properties"
    Enum VhrMode
        Changed = 0
        Saved = 1
    End Enum

#End Region


#Region "Duplicate Documents"

    Private Sub btnDuplicate_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDuplicate.ItemClick
        Try
            If Vhr IsNot Nothing Then
                ' The note is built from Vhr.VhrNo before that number is cleared further down;
                ' swapping the order would leave the copy's note with an empty voucher number.
                Vhr.Note &= String.Format(Res.GetRes("CopyOfVhrNo", ""), Vhr.VhrNo)
                txtNote.Text = Vhr.Note
                ' The header, the form's VhrId, each item and each dimension's RefId all get -1,
                ' so no id in the copy still points at the original record.
                Vhr.VhrId = -1
                Vhr.VhrDate = Today
                dtpVhrDate.EditValue = Today
                dtpSourceDate.EditValue = Today
                Vhr.VhrNo = ""
                txtVhrNo.Text = ""
                txtSourceNo.Text = ""
                VhrId = -1
                Vhr.IsPosted = False
                ' Clearing SourceName and SourceId means a double-click on the source number no
                ' longer matches any case in txtSourceNo_DoubleClick, so the copy opens nothing.
                Vhr.SourceName = ""
                Vhr.SourceId = -1
                DocumentsCtrl1.Clear()
                For Each item In Vhr.VhrItems
                    item.VhrItemId = -1
                    item.VhrId = -1
                    ' Each copied line starts unreconciled, whatever state the original line had.
                    item.IsBankReconciled = False
                    For Each item2 In item.Dimensions
                        item2.RefId = -1
                    Next
                Next
                ' Runs only after every field is reset, so it sees the cleared posting flag and
                ' ids.
                SetVhrStatus()

                ' Nothing is stored here; the copy exists only in the form until the user saves
                ' it.
                XtraMessageBox.Show(Res.GetRes("VoucherDuplicatedButNotSaved", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' No rollback happens, so fields changed before a failure keep their new values.
            SMessage.Show(ex, "")
        End Try
    End Sub
#End Region

#Region "Opennig Source Form out of List"
    Private Sub txtSourceNo_DoubleClick(sender As Object, e As EventArgs) Handles txtSourceNo.DoubleClick
        If Vhr Is Nothing Then Exit Sub
        ' Routing goes by SourceName and then by transaction type, and any unmatched name or type
        ' does nothing. For example, "inTrans" with StockTransfer opens the STKTrans details for
        ' SourceId.
        Select Case Vhr.SourceName
            ' Payments and invoices share the finance transaction-type switch, while inventory
            ' sources use their own enum.
            Case "fnPayment", "fnInvoice"
                Select Case Vhr.SourceTransTypeId
                    Case fnTransType.InInvoice
                        ListHelper.OpenDetailsFormOutOfList(ListType.Ins, Vhr.SourceId)
                    Case fnTransType.ReturnIn
                        ListHelper.OpenDetailsFormOutOfList(ListType.Rins, Vhr.SourceId)
                    Case fnTransType.Sins
                        ListHelper.OpenDetailsFormOutOfList(ListType.Sins, Vhr.SourceId)
                    Case fnTransType.Rsins
                        ListHelper.OpenDetailsFormOutOfList(ListType.Rsins, Vhr.SourceId)
                    Case fnTransType.FaInvoice
                        ListHelper.OpenDetailsFormOutOfList(ListType.FAINS, Vhr.SourceId)
                    Case fnTransType.CFaInvoice
                        ListHelper.OpenDetailsFormOutOfList(ListType.CFAINS, Vhr.SourceId)
                End Select
            Case "inTrans"
                Select Case Vhr.SourceTransTypeId
                    Case inTransType.Inissue
                        ListHelper.OpenDetailsFormOutOfList(ListType.ISS, Vhr.SourceId)
                    Case inTransType.ReturnIssue
                        ListHelper.OpenDetailsFormOutOfList(ListType.RISS, Vhr.SourceId)
                    Case inTransType.Sissue
                        ListHelper.OpenDetailsFormOutOfList(ListType.SISS, Vhr.SourceId)
                    Case inTransType.Rsissue
                        ListHelper.OpenDetailsFormOutOfList(ListType.RSISS, Vhr.SourceId)
                    Case inTransType.Outissue
                        ListHelper.OpenDetailsFormOutOfList(ListType.OISS, Vhr.SourceId)
                    Case inTransType.ReturnOut
                        ListHelper.OpenDetailsFormOutOfList(ListType.ROISS, Vhr.SourceId)
                    Case inTransType.Request
                        ListHelper.OpenDetailsFormOutOfList(ListType.REQ, Vhr.SourceId)

                    Case inTransType.InitialBalance
                        ListHelper.OpenDetailsFormOutOfList(ListType.INIBal, Vhr.SourceId)
                    Case inTransType.StockTransfer
                        ListHelper.OpenDetailsFormOutOfList(ListType.STKTrans, Vhr.SourceId)
                    Case inTransType.InInitialBalance
                        ListHelper.OpenDetailsFormOutOfList(ListType.INBal, Vhr.SourceId)
                    Case inTransType.Commitment
                        ListHelper.OpenDetailsFormOutOfList(ListType.Commitment, Vhr.SourceId)
                    Case inTransType.POAllocation
                        ListHelper.OpenDetailsFormOutOfList(ListType.POAllocation, Vhr.SourceId)
                End Select
            ' These two sources map to a single list each, so no type check is needed.
            Case "hrPayment"
                ListHelper.OpenDetailsFormOutOfList(ListType.Payments, Vhr.SourceId)
            Case "fnFAItem"
                ListHelper.OpenDetailsFormOutOfList(ListType.FAITEM, Vhr.SourceId)

        End Select
    End Sub

#End Region

#Region "Row Index"
    Private Sub grdView_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles grdView.CustomDrawRowIndicator
        ' Group rows and negative handles keep the default indicator. Data rows show their visible
        ' position plus one, so numbering follows the current sort and filter: visible index 0
        ' shows "1".
        If grdView.IsDataRow(e.RowHandle) Then
            If e.RowHandle >= 0 Then
                e.Info.DisplayText = (grdView.GetVisibleIndex(e.RowHandle) + 1).ToString()
            End If
        End If
    End Sub

#End Region

#Region "Export to Excel"
    Private Sub btnExportToExcel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExportToExcel.ItemClick
        ' The name ends with the voucher number, so an unsaved copy with an empty number exports
        ' as "JV_".
        grdView.ExportToExcel($"JV_{txtVhrNo.Text}")
    End Sub

#End Region

#Region "RecordInfo"

    ''' <summary>
    ''' A null value is ignored, leaving the previous caption and tooltips in place.
    ''' </summary>
    Public WriteOnly Property RecordInfo As RecordInfo
        Set
            If Value IsNot Nothing Then
                Dim dateFormat = DataFormatExtensions.GetDateTimeFormat()

                btnRecordInfo.Caption = Value.RecordId.ToString()
                ' Tooltip positions 0, 2 and 3 are filled, so the SuperTip must already hold items
                ' at these positions.
                SetTooltipProperty(0, $"{Res.GetRes("RecordId", "")}: {Value.RecordId}")
                SetTooltipProperty(2, $"<b>{Res.GetRes("CreatedBy", "")}:</b> {Value.CreatedBy} <b>{Res.GetRes("On", "")}</b> {Format(Value.CreatedAt, dateFormat)}")
                SetTooltipProperty(3, $"<b>{Res.GetRes("ModifiedBy", "")}:</b> {Value.ModifiedBy} <b>{Res.GetRes("On", "")}</b> {Format(Value.ModifiedAt, dateFormat)}")
            End If
        End Set
    End Property
    Private Sub SetTooltipProperty(index As Integer, Text As String)
        ' The cast fails if the item at this position is not a ToolTipItem, and the index fails if
        ' the position is out of range.
        CType(btnRecordInfo.SuperTip.Items(index), ToolTipItem).Text = Text
    End Sub
    Private Sub btnViewLog_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRecordInfo.ItemClick
        ' The log opens only for a voucher that has an id and only for a user holding the view-log
        ' permission; TableName and RefId together tell the log form which record to show.
        If VhrId <> -1 AndAlso UserPermissions.HasPermission(CurrentUser, "fnVoucher_ViewLog") Then
            Dim TS As New LogFrm
            TS.TableName = "fnVhr"
            TS.RefId = VhrId
            TS.ShowDialog()
            ' A form shown with ShowDialog is not disposed on close, so it is disposed here.
            TS.Dispose()
        End If
    End Sub
#End Region

End Class

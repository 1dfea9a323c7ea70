' Provides the toolbar for a record details form, which localizes and shows buttons, routes
' saving, printing, posting and record navigation, and leaves the actual work to the host form
' through events. The host sets properties such as CurrentListControl, the button flags and
' IsDeleted, then calls LoadControl, which picks the navigation mode, derives ListName and shows
' buttons by the current user's permissions. The save buttons and Post share one handler that
' raises Save with a reused SaveEventArgs, then refreshes the attached list and closes or resets
' the form depending on the button pressed. Navigation moves focus in the attached grid or tree
' and raises SelectedRecordChanged with the record id found there.
Imports LORSAZO.Model.Common
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Public Class DetailsBarCtl
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Applies right-to-left layout and sets each bar item's caption from the resource keys;
    ''' LoadControl calls it on every load.
    ''' </summary>
    Private Sub LocalizeMe()
        Me.SetRTL()
        btnSave.SetRes("Save", "")
        btnClose.SetRes("Close", "")
        btnSaveClose.SetRes("SaveAndClose", "")
        btnSaveNew.SetRes("SaveAndNew", "")
        btnFirst.SetRes("First", "")
        btnPrev.SetRes("Previous", "")
        btnNext.SetRes("Next", "")
        btnLast.SetRes("Last", "")
        btnPost.SetRes("Post", "")
        btnPrint.SetRes("Print", "")
        btnPreview.SetRes("Preview", "")
        btnActions.SetRes("Actions", "")
        btnDuplicate.SetRes("Duplicate", "")
        btnUnPost.SetRes("Unpost", "")
        btnCancel.SetRes("Cancel", "")
    End Sub

    ''' <summary>
    ''' -1 means a record that has not been saved yet. LoadControl, the save handler and the log
    ''' viewer all test against this value.
    ''' </summary>
    Public Property RecordId As Integer = -1
    Public Property CurrentListControl As ListCtl
    Public Property CurrentTreeListControl As TreeListCtl
    Public Property ListName As String = ""
    Public Property IsDeleted As Boolean = False
    ''' <summary>
    ''' Set by LoadControl from whichever list control is attached. It decides whether navigation
    ''' and refresh use the grid view or the tree.
    ''' </summary>
    Private DType As DetailsType = DetailsType.None
    Public Property AskToPrintAfterPost As Boolean = True

    Public Property PrintButton As Boolean = False
    Public Property PostButton As Boolean = False
    Public Property UnPostButton As Boolean = False
    Public Property CancelButton As Boolean = False
    Public Property DuplicateButton As Boolean = False
    Public Property SaveAndNew As Boolean = True

    ''' <summary>
    ''' One instance is reused for every Save raise. The handler resets Succeded before each raise,
    ''' so a Save subscriber must set it to True to report success.
    ''' </summary>
    Private SaveArgs As SaveEventArgs = New SaveEventArgs

    ''' <summary>
    ''' ByRef lets subscribers write Succeded back into the shared SaveArgs, which the save handler
    ''' reads right after the raise.
    ''' </summary>
    Public Event Save(ByRef e As SaveEventArgs)
    Public Event Print()
    Public Event PrintPreview()
    Public Event SelectedRecordChanged(RecordId As Integer)
    Public Event Duplicate()
    Public Event UnPost()
    Public Event CancelTrans()

    Private Enum DetailsType
        None
        ListView
        TreeListView
    End Enum

    ''' <summary>
    ''' Must run after the host has set the list control, the button flags and IsDeleted, because
    ''' every visibility decision here reads them.
    ''' </summary>
    Public Sub LoadControl(RecId As Integer)

        Try
            ' In the designer, the permission checks and ParentForm are not usable, so loading
            ' stops here.
            If DesignMode Then Exit Sub
            LocalizeMe()

            RecordId = RecId

            ' The Actions menu starts hidden, and each permitted Duplicate, Post, UnPost or Cancel
            ' button below shows it again.
            btnActions.Visibility = BarItemVisibility.Never

            lblMsg.Text = Res.GetRes("DataSavedSuccessfully", "")

            If PrintButton = True Then
                btnPrint.Visibility = BarItemVisibility.Always
                btnPreview.Visibility = BarItemVisibility.Always
                ' A new record (-1) gets Print and Preview visible but not enabled. The save
                ' handler enables them after a successful save.
                If RecordId <> -1 Then
                    btnPrint.Enabled = True
                    btnPreview.Enabled = True
                End If
            End If

            ' A grid list takes precedence over a tree list if both are set. With neither,
            ' navigation buttons are hidden and DType stays None.
            If CurrentListControl IsNot Nothing Then
                DType = DetailsType.ListView
                ListName = CurrentListControl._ListType.ToString
                ForwardBackwardEnabled()

            ElseIf CurrentTreeListControl IsNot Nothing Then
                ListName = CurrentTreeListControl._ListType.ToString
                DType = DetailsType.TreeListView
                ForwardBackwardEnabled()
            Else

                DType = DetailsType.None
                btnFirst.Visibility = BarItemVisibility.Never
                btnNext.Visibility = BarItemVisibility.Never
                btnLast.Visibility = BarItemVisibility.Never
                btnPrev.Visibility = BarItemVisibility.Never

            End If

            If PostButton = True Then
                lblPosted.Visibility = BarItemVisibility.Always
            End If

            ' ListName becomes the permission prefix. For example, a list type "InvoiceTree"
            ' becomes "Invoice", and that is checked as "Invoice_New", "Invoice_Modify" and so on.
            If ListName IsNot Nothing Then
                ListName = ListName.Replace("Tree", "")
                ListName = ListName.Replace("Consolidation", "")
                ' These three lists show all save buttons without any permission check.
                If ListName = "utForm" OrElse ListName = "dmDocument" OrElse ListName = "utPermission" Then
                    btnSave.Visibility = BarItemVisibility.Always
                    btnSaveClose.Visibility = BarItemVisibility.Always
                    btnSaveNew.Visibility = BarItemVisibility.Always
                ElseIf ListName <> "" Then

                    ' Save and New needs both the SaveAndNew flag and the _New permission, but the
                    ' _Modify branch below shows it again regardless of either.
                    If SaveAndNew = True AndAlso UserPermissions.HasPermission(CurrentUser, ListName & "_New") Then
                        btnSaveNew.Visibility = BarItemVisibility.Always
                    Else
                        btnSaveNew.Visibility = BarItemVisibility.Never
                    End If

                    If UserPermissions.HasPermission(CurrentUser, ListName & "_Modify") Then
                        btnSave.Visibility = BarItemVisibility.Always
                        btnSaveClose.Visibility = BarItemVisibility.Always
                        btnSaveNew.Visibility = BarItemVisibility.Always
                    End If

                    'Duplicate Buttons
                    If DuplicateButton = True AndAlso UserPermissions.HasPermission(CurrentUser, ListName & "_New") Then
                        btnDuplicate.Visibility = BarItemVisibility.Always
                        btnActions.Visibility = BarItemVisibility.Always
                    End If

                    'Post Buttons
                    If PostButton = True AndAlso UserPermissions.HasPermission(CurrentUser, ListName & "_Post") Then
                        btnPost.Visibility = BarItemVisibility.Always
                        btnActions.Visibility = BarItemVisibility.Always
                    End If

                    'UnPost Buttons
                    If UnPostButton = True AndAlso UserPermissions.HasPermission(CurrentUser, ListName & "_UnPost") Then
                        btnUnPost.Visibility = BarItemVisibility.Always
                        btnActions.Visibility = BarItemVisibility.Always
                    End If

                    'Cancel Buttons
                    If CancelButton = True AndAlso UserPermissions.HasPermission(CurrentUser, ListName & "_Cancel") Then
                        btnCancelTrans.Visibility = BarItemVisibility.Always
                        btnActions.Visibility = BarItemVisibility.Always
                    End If
                End If
            End If

            ' Runs after the permission checks so a deleted record never shows save buttons,
            ' whatever the permissions allowed.
            If IsDeleted Then
                btnSave.Visibility = BarItemVisibility.Never
                btnSaveClose.Visibility = BarItemVisibility.Never
                btnSaveNew.Visibility = BarItemVisibility.Never

                lblDeletedRecord.Visibility = BarItemVisibility.Always

            End If
            ' Pressing Escape on the host form clicks btnCancel, whose Click handler closes the
            ' form.
            ParentForm.CancelButton = btnCancel

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Clears the record id and the created and modified tooltip lines after Save and New. Index 1
    ''' is left as it is, and the caption of btnRecordInfo is not changed.
    ''' </summary>
    Private Sub Reset()
        SetTooltipProperty(0, "")
        SetTooltipProperty(2, "")
        SetTooltipProperty(3, "")
    End Sub
    ''' <summary>
    ''' Setting this also replaces RecordId, so it switches the toolbar to that record for logging.
    ''' Setting Nothing changes nothing.
    ''' </summary>
    WriteOnly Property RecordInfo As RecordInfo
        Set(value As RecordInfo)
            If value IsNot Nothing Then
                RecordId = value.RecordId
                Dim DateFormat As String = DataFormatExtensions.GetDateTimeFormat()
                btnRecordInfo.Caption = RecordId.ToString
                SetTooltipProperty(0, $"{Res.GetRes("RecordId", "")}: {value.RecordId}")
                ' Items 2 and 3 hold HTML-style bold markup, so the SuperTip must allow HTML for
                ' it to render.
                SetTooltipProperty(2, $"<b>{Res.GetRes("CreatedBy", "")}:</b> {value.CreatedBy} <b>{Res.GetRes("On", "")}</b> {Format(value.CreatedAt, DateFormat)}")
                SetTooltipProperty(3, $"<b>{Res.GetRes("ModifiedBy", "")}:</b> {value.ModifiedBy} <b>{Res.GetRes("On", "")}</b> {Format(value.ModifiedAt, DateFormat)}")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Assumes the SuperTip of btnRecordInfo has a ToolTipItem at each index used (0, 2 and 3). A
    ''' different item type at that index makes the cast fail.
    ''' </summary>
    Private Sub SetTooltipProperty(index As Integer, Text As String)
        CType(btnRecordInfo.SuperTip.Items(index), DevExpress.Utils.ToolTipItem).Text = Text
    End Sub

    Private Sub btnViewLog_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRecordInfo.ItemClick
        ' The change log opens only for a saved record and only with the list's _ViewLog
        ' permission. It is keyed by ListName as the table name and RecordId.
        If RecordId <> -1 AndAlso UserPermissions.HasPermission(CurrentUser, ListName & "_ViewLog") Then
            Dim Frm As New LogFrm
            Frm.TableName = ListName
            Frm.RefId = RecordId
            Frm.ShowDialog()
        End If
    End Sub

    Private Sub btnSave_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSave.ItemClick,
        btnSaveClose.ItemClick, btnSaveNew.ItemClick, btnPost.ItemClick
        ' This local hides the SaveAndNew property inside this handler. It is True only when the
        ' Save and New button was clicked.
        Dim SaveAndNew As Boolean = (e.Item Is btnSaveNew)
        Dim WithPost As Boolean = (e.Item Is btnPost)

        SaveArgs.SaveAndNew = SaveAndNew
        SaveArgs.Succeded = False
        SaveArgs.WithPost = WithPost
        ' Subscribers run synchronously here, so Succeded is final once the raise returns.
        RaiseEvent Save(SaveArgs)
        If SaveArgs.Succeded Then
            If PrintButton = True Then
                btnPrint.Enabled = True
                btnPreview.Enabled = True
            End If
            ' Rebinds the attached list so the saved record shows there before the form closes or
            ' moves on.
            If DType <> DetailsType.None Then
                If DType = DetailsType.ListView Then
                    CurrentListControl.BindData(True)
                Else
                    CurrentTreeListControl.BindData()
                End If
            End If
            ' A plain save keeps the form open and shows the success flyout, which Timer1_Tick
            ' hides on its first tick.
            If e.Item Is btnSave Then
                FlyoutPanel1.ShowPopup()
                Timer1.Enabled = True
            ElseIf e.Item Is btnSaveClose Then
                ParentForm.DialogResult = DialogResult.OK
                ParentForm.Close()
            ElseIf e.Item Is btnSaveNew Then
                Reset()
            ElseIf e.Item Is btnPost Then
                ' After a successful post, the form closes with OK, and before that the user may
                ' trigger the Print event.
                If AskToPrintAfterPost = True Then
                    If XtraMessageBox.Show($"{Res.GetRes("TransactionPostedSuccessfully", "")}{Chr(13)}{Chr(10)}{Res.GetRes("DoYouWantToPrint", "")}", ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        RaiseEvent Print()
                    End If
                End If
                ParentForm.DialogResult = DialogResult.OK
                ParentForm.Close()
            End If
        End If

    End Sub

    Private Sub btnPrint_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPrint.ItemClick
        RaiseEvent Print()
    End Sub

    Private Sub btnPreview_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPreview.ItemClick
        RaiseEvent PrintPreview()
    End Sub

    Private Sub btnClose_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnClose.ItemClick
        ParentForm.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ParentForm.Close()
    End Sub

    Private Sub btnUnPost_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnUnPost.ItemClick
        RaiseEvent UnPost()
    End Sub

    Private Sub btnCancelTrans_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCancelTrans.ItemClick
        RaiseEvent CancelTrans()
    End Sub
    ''' <summary>
    ''' The SetStatus values of a posting document.
    ''' </summary>
    Enum DocStatus
        ''' <summary>
        ''' SetStatus also handles 3 for cancelled, which has no member here.
        ''' </summary>
        UnPosted = 1
        Posted = 2
    End Enum
    Enum DocMode
        Changed
        Saved
    End Enum

    ''' <summary>
    ''' Returns the mode last set by SetMode, or Saved if SetMode was never called.
    ''' </summary>
    Public Function GetMode() As DocMode
        Return _CurrentMode
    End Function
    ''' <summary>
    ''' Changed enables the three save buttons and Saved disables them, so the host calls this when
    ''' its data becomes dirty or is stored. Post is not affected.
    ''' </summary>
    Public Sub SetMode(Mode As DocMode)
        Select Case Mode
            Case DocMode.Changed
                btnSave.Enabled = True
                btnSaveClose.Enabled = True
                btnSaveNew.Enabled = True
            Case DocMode.Saved
                btnSave.Enabled = False
                btnSaveClose.Enabled = False
                btnSaveNew.Enabled = False
        End Select
        _CurrentMode = Mode
    End Sub
    Private _CurrentMode As DocMode = DocMode.Saved

    ''' <summary>
    ''' Each navigation handler first moves focus through Get*RowHandle (which also refreshes the
    ''' navigation buttons), then turns the position into a record id for the host.
    ''' </summary>
    Private Sub btnFirst_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFirst.ItemClick
        Dim RId As Integer = GetRecordId(GetFirstRowHandle())
        RaiseEvent SelectedRecordChanged(RId)
    End Sub

    Private Sub btnPrev_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPrev.ItemClick
        Dim RId As Integer = GetRecordId(GetPrevRowHandle())
        RaiseEvent SelectedRecordChanged(RId)
    End Sub

    Private Sub btnNext_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNext.ItemClick
        Dim RId As Integer = GetRecordId(GetNextRowHandle())
        RaiseEvent SelectedRecordChanged(RId)
    End Sub

    Private Sub btnLast_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnLast.ItemClick
        Dim RId As Integer = GetRecordId(GetLastRowHandle())
        RaiseEvent SelectedRecordChanged(RId)
    End Sub
    ''' <summary>
    ''' For the grid, the argument is a row handle. For the tree, it is a key passed to
    ''' FindNodeByKeyID, and -1 comes back when no node matches. A grid cell that holds Nothing
    ''' converts to 0.
    ''' </summary>
    Private Function GetRecordId(rowHandle As Integer) As Integer
        Dim RId As Integer = -1
        If DType = DetailsType.ListView Then
            RId = CType(CurrentListControl.grdView.GetRowCellValue(rowHandle, CurrentListControl._ValueMember), Integer)
        Else
            If CurrentTreeListControl.trvList.FindNodeByKeyID(rowHandle) IsNot Nothing Then
                RId = CType(CurrentTreeListControl.trvList.FindNodeByKeyID(rowHandle).GetValue(CurrentTreeListControl._ValueMember), Integer)
            End If
        End If
        Return RId
    End Function
    Public Function GetFirstRowHandle() As Integer
        Dim RecId As Integer = GetFirstVisibleRow()
        SetFocus(RecId)
        Return RecId
    End Function

    ''' <summary>
    ''' For the grid, the value is a row handle: focused handle to visible index, previous visible
    ''' index, then back to a handle. For the tree, it is the previous node's value-member value,
    ''' which SetFocus and GetRecordId then use as a node key.
    ''' </summary>
    Public Function GetPrevRowHandle() As Integer
        Dim RecId As Integer
        If DType = DetailsType.ListView Then
            RecId = CurrentListControl.grdView.GetVisibleRowHandle(CurrentListControl.grdView.GetPrevVisibleRow(CurrentListControl.grdView.GetVisibleIndex(CurrentListControl.grdView.FocusedRowHandle)))
        Else
            ' Reads PrevVisibleNode without a null check. ForwardBackwardEnabled disables Previous
            ' when there is no earlier node.
            RecId = CType(CurrentTreeListControl.trvList.FocusedNode.PrevVisibleNode.GetValue(CurrentTreeListControl._ValueMember), Integer)
        End If
        SetFocus(RecId)
        Return RecId
    End Function

    ''' <summary>
    ''' Mirrors GetPrevRowHandle in the forward direction.
    ''' </summary>
    Public Function GetNextRowHandle() As Integer
        Dim RecId As Integer
        If DType = DetailsType.ListView Then
            RecId = CurrentListControl.grdView.GetVisibleRowHandle(CurrentListControl.grdView.GetNextVisibleRow(CurrentListControl.grdView.GetVisibleIndex(CurrentListControl.grdView.FocusedRowHandle)))
        Else
            RecId = CType(CurrentTreeListControl.trvList.FocusedNode.NextVisibleNode.GetValue(CurrentTreeListControl._ValueMember), Integer)
        End If
        SetFocus(RecId)
        Return RecId
    End Function
    Public Function GetLastRowHandle() As Integer
        Dim RecId As Integer = GetLastVisibleRow()
        SetFocus(RecId)
        Return RecId
    End Function
    ''' <summary>
    ''' The grid keeps a single selected row. The tree focuses the node and marks it as selected.
    ''' </summary>
    Private Sub SetFocus(RowHandle As Integer)
        If DType = DetailsType.ListView Then
            CurrentListControl.grdView.FocusedRowHandle = RowHandle
            CurrentListControl.grdView.ClearSelection()
            CurrentListControl.grdView.SelectRow(RowHandle)
        Else
            CurrentTreeListControl.trvList.FocusedNode = CurrentTreeListControl.trvList.FindNodeByKeyID(RowHandle)
            CurrentTreeListControl.trvList.FindNodeByKeyID(RowHandle).Selected = True
        End If
        ' Recomputes the enabled state of First, Previous, Next and Last for the newly focused
        ' position.
        ForwardBackwardEnabled()
    End Sub

    ''' <summary>
    ''' Moving to the last row also changes the focus. GetLastRowHandle then focuses the same row
    ''' again through SetFocus.
    ''' </summary>
    Private Function GetLastVisibleRow() As Integer
        Dim RecId As Integer
        If DType = DetailsType.ListView Then
            CurrentListControl.grdView.MoveLast()
            RecId = CurrentListControl.grdView.FocusedRowHandle
        Else
            CurrentTreeListControl.trvList.MoveLastVisible()
            RecId = CType(CurrentTreeListControl.trvList.FocusedNode.GetValue(CurrentTreeListControl._ValueMember), Integer)
        End If

        Return RecId
    End Function

    ''' <summary>
    ''' Like GetLastVisibleRow, this moves focus as a side effect before returning the grid handle
    ''' or the tree value.
    ''' </summary>
    Private Function GetFirstVisibleRow() As Integer
        Dim RecId As Integer
        If DType = DetailsType.ListView Then
            CurrentListControl.grdView.MoveFirst()
            RecId = CurrentListControl.grdView.FocusedRowHandle
        Else
            CurrentTreeListControl.trvList.MoveFirst()
            RecId = CType(CurrentTreeListControl.trvList.FocusedNode.GetValue(CurrentTreeListControl._ValueMember), Integer)
        End If

        Return RecId
    End Function

    ''' <summary>
    ''' Looks up the neighbours of the focused row without moving focus. First and Previous are
    ''' enabled only when the previous neighbour gives a record id above 0, and Next and Last only
    ''' when the next one does. For example, on the top tree node PrevRowHandle stays -1,
    ''' GetRecordId returns -1, and both backward buttons are disabled.
    ''' </summary>
    Private Sub ForwardBackwardEnabled()
        Try
            Dim PrevRowHandle As Integer = -1
            If DType = DetailsType.ListView Then
                PrevRowHandle = CurrentListControl.grdView.GetVisibleRowHandle(CurrentListControl.grdView.GetPrevVisibleRow(CurrentListControl.grdView.GetVisibleIndex(CurrentListControl.grdView.FocusedRowHandle)))
            Else
                ' Tree neighbours are null-checked here, so an empty tree or an edge node leaves
                ' the handle at -1.
                If CurrentTreeListControl.trvList.FocusedNode IsNot Nothing AndAlso CurrentTreeListControl.trvList.FocusedNode.PrevVisibleNode IsNot Nothing Then
                    PrevRowHandle = CType(CurrentTreeListControl.trvList.FocusedNode.PrevVisibleNode.GetValue(CurrentTreeListControl._ValueMember), Integer)
                End If
            End If
            Dim NextRowHandle As Integer = -1
            If DType = DetailsType.ListView Then
                NextRowHandle = CurrentListControl.grdView.GetVisibleRowHandle(CurrentListControl.grdView.GetNextVisibleRow(CurrentListControl.grdView.GetVisibleIndex(CurrentListControl.grdView.FocusedRowHandle)))
            Else
                If CurrentTreeListControl.trvList.FocusedNode IsNot Nothing AndAlso CurrentTreeListControl.trvList.FocusedNode.NextVisibleNode IsNot Nothing Then
                    NextRowHandle = CType(CurrentTreeListControl.trvList.FocusedNode.NextVisibleNode.GetValue(CurrentTreeListControl._ValueMember), Integer)
                End If
            End If

            Dim PrevRecordId As Integer = GetRecordId(PrevRowHandle)
            Dim NextRecordId As Integer = GetRecordId(NextRowHandle)

            btnFirst.Enabled = PrevRecordId > 0
            btnPrev.Enabled = PrevRecordId > 0
            btnLast.Enabled = NextRecordId > 0
            btnNext.Enabled = NextRecordId > 0


        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' StatusId 1 is draft, 2 posted and 3 cancelled. Any other value leaves the label and buttons
    ''' unchanged. PostDate is used only for captions 2 and 3. With the default Nothing, it formats
    ''' the minimum Date value.
    ''' </summary>
    Public Sub SetStatus(StatusId As Integer, Optional PostDate As Date = Nothing)
        Select Case StatusId
            Case 1 ' Draft
                lblPosted.Caption = Res.GetRes("Draft", "")
                lblPosted.ImageIndex = 0
                btnPost.Enabled = True
                btnUnPost.Enabled = False
                btnCancelTrans.Enabled = False
            Case 2 ' Posted
                lblPosted.Caption = $"{Res.GetRes("PostedOn", "")}: {PostDate.FormatAsDateTime}"
                lblPosted.ImageIndex = 1
                btnPost.Enabled = False
                btnUnPost.Enabled = True
                btnCancelTrans.Enabled = True
            Case 3 ' Cancelled
                lblPosted.Caption = $"{Res.GetRes("CanclledOn", "")}: {PostDate.FormatAsDateTime}"
                lblPosted.ImageIndex = 2
                ' A cancelled document can be posted again only with the list's _PostCancelled
                ' permission. Here the prefix strips only "Tree", unlike LoadControl.
                If UserPermissions.HasPermission(CurrentUser, (ListName.Replace("Tree", "") & "_PostCancelled")) Then btnPost.Enabled = True Else btnPost.Enabled = False
                btnUnPost.Enabled = False
                btnCancelTrans.Enabled = False
        End Select
    End Sub

    Private Sub btnDuplicate_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDuplicate.ItemClick
        RaiseEvent Duplicate()
    End Sub

    ''' <summary>
    ''' One tick hides the save flyout and stops the timer, so each plain save shows the message for
    ''' a single interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        FlyoutPanel1.HidePopup(False)
        Timer1.Stop()
        Timer1.Enabled = False
    End Sub
End Class

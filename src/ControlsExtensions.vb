Imports System.Runtime.CompilerServices
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraPivotGrid

''' <summary>
''' Helpers every form calls on its own controls: captions from the resources, right-to-left layout,
''' required-field colours, grid set-up, export and selected ids.
''' </summary>
Module ControlsExtensions

#Region "Resources and direction"

    ''' <summary>
    ''' Before login Res is not loaded, so the caption comes from LocalMdl's texts; a key it does not
    ''' know leaves the designer's caption as it is.
    ''' </summary>
    Private Function ResText(ResKey As String, Concat As String, Current As String) As String
        If Res IsNot Nothing Then Return Res.GetRes(ResKey, Concat)
        Dim txt As String = GetLocalRes(ResKey)
        Return If(txt = "", Current, txt + Concat)
    End Function

    <Extension> Public Sub SetRes(ctrl As Control, ResKey As String, Optional Concat As String = "")
        ctrl.Text = ResText(ResKey, Concat, ctrl.Text)
    End Sub
    <Extension> Public Sub SetRes(col As DevExpress.XtraGrid.Columns.GridColumn, ResKey As String, Optional Concat As String = "")
        col.Caption = ResText(ResKey, Concat, col.Caption)
    End Sub
    <Extension> Public Sub SetRes(band As DevExpress.XtraGrid.Views.BandedGrid.GridBand, ResKey As String, Optional Concat As String = "")
        band.Caption = ResText(ResKey, Concat, band.Caption)
    End Sub
    <Extension> Public Sub SetRes(col As DevExpress.XtraTreeList.Columns.TreeListColumn, ResKey As String, Optional Concat As String = "")
        col.Caption = ResText(ResKey, Concat, col.Caption)
    End Sub
    <Extension> Public Sub SetRes(itm As DevExpress.XtraBars.BarItem, ResKey As String, Optional Concat As String = "")
        itm.Caption = ResText(ResKey, Concat, itm.Caption)
    End Sub

    ''' <summary>
    ''' Inside a form or user control an unqualified SetRes(x, key) binds as Me.SetRes(x, key), so
    ''' these take the calling control first and caption the second.
    ''' </summary>
    <Extension> Public Sub SetRes(owner As Control, ctrl As Control, ResKey As String, Optional Concat As String = "")
        ctrl.SetRes(ResKey, Concat)
    End Sub
    <Extension> Public Sub SetRes(owner As Control, col As DevExpress.XtraGrid.Columns.GridColumn, ResKey As String, Optional Concat As String = "")
        col.SetRes(ResKey, Concat)
    End Sub
    <Extension> Public Sub SetRes(owner As Control, band As DevExpress.XtraGrid.Views.BandedGrid.GridBand, ResKey As String, Optional Concat As String = "")
        band.SetRes(ResKey, Concat)
    End Sub
    <Extension> Public Sub SetRes(owner As Control, col As DevExpress.XtraTreeList.Columns.TreeListColumn, ResKey As String, Optional Concat As String = "")
        col.SetRes(ResKey, Concat)
    End Sub
    <Extension> Public Sub SetRes(owner As Control, itm As DevExpress.XtraBars.BarItem, ResKey As String, Optional Concat As String = "")
        itm.SetRes(ResKey, Concat)
    End Sub

    ''' <summary>
    ''' The session language decides; before login it is the language picked on the login screen.
    ''' </summary>
    Private Function IsRTL() As Boolean
        If CurrentLanguage IsNot Nothing Then Return CurrentLanguage.LanguageDir = "RTL"
        Return GetLocalRes("dir") = "RTL"
    End Function

    ''' <summary>
    ''' A form mirrors itself through RightToLeftLayout. Any other container mirrors its undocked
    ''' children across its width and swaps their left and right anchors; each container is
    ''' mirrored by one call.
    ''' </summary>
    <Extension> Public Sub SetRTL(ctrl As Control)
        If Not IsRTL() Then Exit Sub
        ctrl.RightToLeft = RightToLeft.Yes
        If TypeOf ctrl Is Form Then
            CType(ctrl, Form).RightToLeftLayout = True
            Exit Sub
        End If
        For Each c As Control In ctrl.Controls
            If c.Dock = DockStyle.None Then
                c.Left = ctrl.Width - c.Width - c.Left
                Dim anc As AnchorStyles = c.Anchor And Not (AnchorStyles.Left Or AnchorStyles.Right)
                If (c.Anchor And AnchorStyles.Left) <> 0 Then anc = anc Or AnchorStyles.Right
                If (c.Anchor And AnchorStyles.Right) <> 0 Then anc = anc Or AnchorStyles.Left
                c.Anchor = anc
            ElseIf c.Dock = DockStyle.Left Then
                c.Dock = DockStyle.Right
            ElseIf c.Dock = DockStyle.Right Then
                c.Dock = DockStyle.Left
            End If
        Next
    End Sub

    ''' <summary>
    ''' The unqualified SetRTL(x) of a form or user control (see SetRes).
    ''' </summary>
    <Extension> Public Sub SetRTL(owner As Control, ctrl As Control)
        ctrl.SetRTL()
    End Sub

    <Extension> Public Sub SetReqField(ctrl As TextEdit)
        ctrl.SetColor(Model.Common.ThemeColorType.Mandatory)
    End Sub

    <Extension> Public Sub SetReqField(ctrl As QBrowseFieldCtrl)
        ctrl.txtQBField.SetReqField()
    End Sub

#End Region

#Region "Grids"

    ''' <summary>
    ''' RowHeight -1 takes the height the user saved in RowHeightFrm (ListRowHeight), itself -1 (automatic) until set.
    ''' </summary>
    <Extension> Public Sub InitiateGridView(view As GridView, Optional RowHeight As Integer = -1)
        If RowHeight = -1 Then RowHeight = CInt(Reg.Get("ListRowHeight", "-1"))
        view.RowHeight = RowHeight
        view.OptionsView.EnableAppearanceOddRow = True
        view.OptionsSelection.EnableAppearanceFocusedCell = False
    End Sub

    <Extension> Public Sub InitiateTreeList(trv As TreeList)
        trv.OptionsView.ShowHorzLines = True
        trv.OptionsView.ShowVertLines = True
    End Sub

    <Extension> Public Sub InitiatePivotGrid(pvt As PivotGridControl, Optional RowHeight As Integer = -1)
        pvt.OptionsView.ShowColumnHeaders = True
        pvt.OptionsView.ShowDataHeaders = True
    End Sub

    ''' <summary>
    ''' FileName is only the name offered in the save dialog; cancelling it exports nothing.
    ''' </summary>
    Private Function ExcelFileName(FileName As String) As String
        If FileName = "" Then FileName = "Export"
        Return FilesHelper.SaveDialog(FileName & ".xlsx", "xlsx")
    End Function

    Private Sub AskToOpen(FullPath As String)
        If XtraMessageBox.Show(Res.GetRes("DocumentSavedSuccessfully") + vbCrLf + Res.GetRes("DoYouWantToOpen"), Application.ProductName,
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Process.Start(FullPath)
        End If
    End Sub

    <Extension> Public Sub ExportToExcel(view As GridView, Optional FileName As String = "")
        Dim FullPath As String = ExcelFileName(FileName)
        If FullPath = "" Then Exit Sub
        view.ExportToXlsx(FullPath)
        AskToOpen(FullPath)
    End Sub

    <Extension> Public Sub ExportToExcel(trv As TreeList, Optional FileName As String = "")
        Dim FullPath As String = ExcelFileName(FileName)
        If FullPath = "" Then Exit Sub
        trv.ExportToXlsx(FullPath)
        AskToOpen(FullPath)
    End Sub

    <Extension> Public Sub ExportToExcel(pvt As PivotGridControl, Optional FileName As String = "")
        Dim FullPath As String = ExcelFileName(FileName)
        If FullPath = "" Then Exit Sub
        pvt.ExportToXlsx(FullPath)
        AskToOpen(FullPath)
    End Sub

    ''' <summary>
    ''' Group rows (negative handles) are skipped.
    ''' </summary>
    <Extension> Public Function GetSelectedIdsList(view As GridView, FieldName As String) As List(Of Integer)
        Dim lst As New List(Of Integer)
        For Each h As Integer In view.GetSelectedRows()
            If h >= 0 Then lst.Add(CInt(view.GetRowCellValue(h, FieldName)))
        Next
        Return lst
    End Function

    ''' <summary>
    ''' The ids (or codes) joined with commas, "" when nothing is selected.
    ''' </summary>
    <Extension> Public Function GetSelectedIds(view As GridView, FieldName As String) As String
        Return String.Join(",", view.GetSelectedRows().Where(Function(h) h >= 0).Select(Function(h) CStr(view.GetRowCellValue(h, FieldName))))
    End Function

    <Extension> Public Sub SetSelectedIds(view As GridView, FieldName As String, Ids As String)
        Dim lst As List(Of String) = If(Ids, "").Split(","c).Select(Function(x) x.Trim).ToList
        view.ClearSelection()
        For h As Integer = 0 To view.DataRowCount - 1
            If lst.Contains(CStr(view.GetRowCellValue(h, FieldName))) Then view.SelectRow(h)
        Next
    End Sub

#End Region

#Region "Editors"

    ''' <summary>
    ''' -1 when nothing is picked.
    ''' </summary>
    <Extension> Public Function EditValueInt(ctrl As BaseEdit) As Integer
        If ctrl.EditValue Is Nothing OrElse IsDBNull(ctrl.EditValue) OrElse CStr(ctrl.EditValue) = "" Then Return -1
        Return CInt(ctrl.EditValue)
    End Function

#End Region

    <Extension> Public Sub Show(ex As Exception, Optional ExtraInfo As String = "")
        SMessage.Show(ex, ExtraInfo)
    End Sub

End Module

' Extension methods that fill DevExpress lookup editors, list boxes, radio groups, image combos
' and checked lists with entries from Lookups.GetLookupDataList, and read or set checked IDs as
' comma-separated text. Bindable controls get the list as DataSource with LookupId as the value
' member and optionally select entry 0. Item-based controls are cleared and rebuilt item by item,
' so a refill does not stack entries. The GetCheckIds and CheckIds pairs work together:
' GetCheckIds yields text such as "3,7,12" with no trailing comma, and CheckIds splits that same
' shape back into checked items.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports LORSAZO.Model.Common
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns

Module LookupsControlsExtensions
    <System.Runtime.CompilerServices.Extension>
    Public Sub FillLookupManual(ByRef ddl As LookUpEdit,
                                lst As IEnumerable(Of Object),
                                ValueMember As String,
                                DisplayMember As String)

        With ddl.Properties
            .DataSource = lst
            .ValueMember = ValueMember
            .DisplayMember = DisplayMember
            .Columns(0).FieldName = DisplayMember
        End With

    End Sub
    <System.Runtime.CompilerServices.Extension>
    Public Sub FillLookupManual(ByRef ddl As CheckedListBoxControl,
                                lst As IEnumerable(Of Object),
                                ValueMember As String,
                                DisplayMember As String)

        With ddl
            .DataSource = lst
            .ValueMember = ValueMember
            .DisplayMember = DisplayMember

        End With

    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub FillLookup(ByRef ddl As LookUpEdit,
                          LookupType As LookupTypeEnum,
                          Optional WithNone As Boolean = False,
                          Optional NoneText As String = "",
                          Optional SelectFirstItem As Boolean = True,
                          Optional GetCached As Boolean = True,
                          Optional Param1 As Integer = -1,
                          Optional Param2 As Integer = -1,
                          Optional Param3 As String = "")

        Dim LookupList = Lookups.GetLookupDataList(LookupType, WithNone, NoneText, GetCached, Param1, Param2, Param3)

        ' Resetting to -1 before rebinding means that when SelectFirstItem is False or the list is
        ' empty, the editor holds -1 rather than a value left over from the previous list.
        ddl.EditValue = -1

        With ddl.Properties
            .DataSource = LookupList
            .ValueMember = "LookupId"
            .DisplayMember = "LookupName"
        End With

        ' With three entries and SelectFirstItem True, EditValue becomes the LookupId of entry 0;
        ' with an empty list it stays -1.
        If SelectFirstItem AndAlso LookupList.Count > 0 Then
            ddl.EditValue = LookupList(0).LookupId
        End If

    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub FillLookup(ByRef ddl As TreeListLookUpEdit,
                          LookupType As LookupTypeEnum,
                          Optional WithNone As Boolean = False,
                          Optional NoneText As String = "",
                          Optional SelectFirstItem As Boolean = True,
                          Optional GetCached As Boolean = True,
                          Optional Param1 As Integer = -1,
                          Optional Param2 As Integer = -1,
                          Optional Param3 As String = "")

        Dim LookupList = Lookups.GetLookupDataList(LookupType, WithNone, NoneText, GetCached, Param1, Param2, Param3)

        ddl.EditValue = -1

        With ddl.Properties
            .ValueMember = "LookupId"
            .DisplayMember = "LookupNameAsPath"
            .TreeList.ParentFieldName = "ParentId"
            .TreeList.KeyFieldName = "LookupId"
            ' DataSource is assigned after the key and parent field names, so the tree builds its
            ' hierarchy with those fields already in place when the data arrives.
            .DataSource = LookupList
        End With

        If SelectFirstItem AndAlso LookupList.Count > 0 Then
            ddl.EditValue = LookupList(0).LookupId
        End If

    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub FillLookup(ByRef ddl As RepositoryItemTreeListLookUpEdit,
                          LookupType As LookupTypeEnum,
                          Optional WithNone As Boolean = False,
                          Optional NoneText As String = "",
                          Optional SelectFirstItem As Boolean = True,
                          Optional GetCached As Boolean = True,
                          Optional Param1 As Integer = -1,
                          Optional Param2 As Integer = -1,
                          Optional Param3 As String = "")

        Dim LookupList = Lookups.GetLookupDataList(LookupType, WithNone, NoneText, GetCached, Param1, Param2, Param3)

        ' The column is added only when the repository item does not have it yet, so a refill
        ' keeps one column. The open tree shows LookupName per node, while the editor text uses
        ' LookupNameAsPath.
        If ddl.TreeList.Columns.ColumnByName("colLookupName2") Is Nothing Then
            ddl.TreeList.Columns.Add(New TreeListColumn() With {.FieldName = "LookupName", .Caption = "Lookup Name", .Name = "colLookupName2", .Visible = True})
        End If

        With ddl
            .ValueMember = "LookupId"
            .DisplayMember = "LookupNameAsPath"
            .TreeList.ParentFieldName = "ParentId"
            .TreeList.KeyFieldName = "LookupId"
            ' Hides the column header and row indicator, and shows nesting as row indentation, so
            ' the drop-down reads as a plain tree of names.
            .TreeList.OptionsView.ShowColumns = False
            .TreeList.OptionsView.ShowIndicator = False
            .TreeList.OptionsView.ShowIndentAsRowStyle = True
            .DataSource = LookupList
        End With


    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub FillLookup(ByRef ddl As ListBoxControl,
                          LookupType As LookupTypeEnum,
                          Optional WithNone As Boolean = False,
                          Optional NoneText As String = "",
                          Optional SelectFirstItem As Boolean = True,
                          Optional GetCached As Boolean = True,
                          Optional Param1 As Integer = -1,
                          Optional Param2 As Integer = -1,
                          Optional Param3 As String = "")

        Dim LookupList = Lookups.GetLookupDataList(LookupType, WithNone, NoneText, GetCached, Param1, Param2, Param3)

        With ddl
            .DataSource = LookupList
            .ValueMember = "LookupId"
            .DisplayMember = "LookupName"
        End With

        If SelectFirstItem AndAlso LookupList.Count > 0 Then
            ddl.SelectedValue = LookupList(0).LookupId
        End If

    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub FillLookup(ByRef ddl As GridLookUpEdit,
                          LookupType As LookupTypeEnum,
                          Optional WithNone As Boolean = False,
                          Optional NoneText As String = "",
                          Optional SelectFirstItem As Boolean = True,
                          Optional GetCached As Boolean = True,
                          Optional Param1 As Integer = -1,
                          Optional Param2 As Integer = -1,
                          Optional Param3 As String = "")

        Dim LookupList = Lookups.GetLookupDataList(LookupType, WithNone, NoneText, GetCached, Param1, Param2, Param3)

        ' Unlike the LookUpEdit overload, EditValue is not reset to -1 first, so with
        ' SelectFirstItem False the previous value is kept even if it is no longer in the list.
        With ddl.Properties
            .DataSource = LookupList
            .ValueMember = "LookupId"
            .DisplayMember = "LookupName"
        End With

        If SelectFirstItem AndAlso LookupList.Count > 0 Then
            ddl.EditValue = LookupList(0).LookupId
        End If

    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub FillLookup(ByRef ddl As SearchLookUpEdit,
                          LookupType As LookupTypeEnum,
                          Optional WithNone As Boolean = False,
                          Optional NoneText As String = "",
                          Optional SelectFirstItem As Boolean = True,
                          Optional GetCached As Boolean = True,
                          Optional Param1 As Integer = -1,
                          Optional Param2 As Integer = -1,
                          Optional Param3 As String = "")

        Dim LookupList = Lookups.GetLookupDataList(LookupType, WithNone, NoneText, GetCached, Param1, Param2, Param3)

        ' Same binding and first-item rule as the grid lookup overload, also without a -1 reset.
        With ddl.Properties
            .DataSource = LookupList
            .ValueMember = "LookupId"
            .DisplayMember = "LookupName"
        End With

        If SelectFirstItem AndAlso LookupList.Count > 0 Then
            ddl.EditValue = LookupList(0).LookupId
        End If

    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub FillLookup(ByRef ddl As RepositoryItemLookUpEdit,
                          LookupType As LookupTypeEnum,
                          Optional WithNone As Boolean = False,
                          Optional NoneText As String = "",
                          Optional Param3 As String = "",
                          Optional DisplayMember As String = "LookupName")

        Dim LookupList = Lookups.GetLookupDataList(LookupType, WithNone, NoneText, True, -1, -1, Param3)

        With ddl
            .DataSource = LookupList
            .ValueMember = "LookupId"
            .DisplayMember = DisplayMember
            ' Header, footer and grid lines are hidden so the drop-down shows only names, and
            ' NullText "" shows a blank cell when the value has no match.
            .ShowFooter = False
            .ShowHeader = False
            .ShowLines = False
            .NullText = ""
        End With

    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub FillLookup(ByRef rdo As RepositoryItemRadioGroup,
                          LookupType As LookupTypeEnum,
                          Optional WithNone As Boolean = False,
                          Optional NoneText As String = "")

        ' Radio items are rebuilt from scratch: each entry becomes one button whose value is
        ' LookupId and whose caption is LookupName.
        Dim LookupList = Lookups.GetLookupDataList(LookupType, WithNone, NoneText, True, -1, -1, "")

        rdo.Items.Clear()

        Dim rdoGroupItem As RadioGroupItem

        For Each item In LookupList
            rdoGroupItem = New RadioGroupItem(item.LookupId, item.LookupName)
            rdo.Items.Add(rdoGroupItem)
        Next

    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub FillLookup(ByRef rdo As RadioGroup,
                          LookupType As LookupTypeEnum,
                          Optional WithNone As Boolean = False,
                          Optional NoneText As String = "",
                          Optional SelectFirstItem As Boolean = True)

        Dim LookupList = Lookups.GetLookupDataList(LookupType, WithNone, NoneText, True, -1, -1, "")

        rdo.Properties.Items.Clear()

        Dim rdoGroupItem As RadioGroupItem

        For Each item In LookupList
            rdoGroupItem = New RadioGroupItem(item.LookupId, item.LookupName)
            rdo.Properties.Items.Add(rdoGroupItem)
        Next

        If SelectFirstItem AndAlso LookupList.Count > 0 Then
            ' Selecting index 0 picks the first button, which holds the first entry's LookupId.
            rdo.SelectedIndex = 0
        End If
    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub FillLookup(ByRef ddl As RepositoryItemImageComboBox,
                          LookupType As LookupTypeEnum,
                          Optional WithNone As Boolean = False,
                          Optional GetCached As Boolean = True,
                          Optional NoneText As String = "",
                          Optional SelectFirstItem As Boolean = True,
                          Optional Param1 As Integer = -1,
                          Optional Param2 As Integer = -1,
                          Optional Param3 As String = "")

        Dim LookupList = Lookups.GetLookupDataList(LookupType, WithNone, NoneText, GetCached, Param1, Param2, Param3)

        ddl.Items.Clear()
        ' The image collection must be set before items are added, since each item's ImageIndex
        ' points into it.
        ddl.SmallImages = ImageCollectionMdl.GetSVGImageCollection()
        ' Row height comes from Reg.Get with "25" as the fallback; CInt throws if the stored text
        ' is not a number.
        ddl.DropDownItemHeight = CInt(Reg.Get("ListRowHeight", "25"))

        Dim ddlItem As ImageComboBoxItem

        For Each item In LookupList
            ' Arguments are caption, value and image index, so the combo's value is LookupId while
            ' LookupName is shown.
            ddlItem = New ImageComboBoxItem(item.LookupName, item.LookupId, item.ImageIndex)
            ddl.Items.Add(ddlItem)
        Next

    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub FillLookup(ByRef ddl As ImageComboBoxEdit,
                          LookupType As LookupTypeEnum,
                          Optional WithNone As Boolean = False,
                          Optional GetCached As Boolean = True,
                          Optional NoneText As String = "",
                          Optional SelectFirstItem As Boolean = True,
                          Optional Param1 As Integer = -1,
                          Optional Param2 As Integer = -1,
                          Optional Param3 As String = "")

        Dim LookupList = Lookups.GetLookupDataList(LookupType, WithNone, NoneText, GetCached, Param1, Param2, Param3)

        ddl.Properties.Items.Clear()
        ddl.Properties.SmallImages = ImageCollectionMdl.GetSVGImageCollection()
        ddl.Properties.DropDownItemHeight = CInt(Reg.Get("ListRowHeight", "25"))

        Dim ddlItem As ImageComboBoxItem

        For Each item In LookupList
            ddlItem = New ImageComboBoxItem(item.LookupName, item.LookupId, item.ImageIndex)
            ddl.Properties.Items.Add(ddlItem)
        Next

        If SelectFirstItem AndAlso LookupList.Count > 0 Then
            ddl.EditValue = LookupList(0).LookupId
        End If

    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub FillLookup(ByRef chk As CheckedComboBoxEdit,
                          LookupType As LookupTypeEnum,
                          Optional WithNone As Boolean = False,
                          Optional NoneText As String = "")

        ' Items are added unchecked, with LookupId as the value and LookupName as the description;
        ' call CheckIds afterwards to restore checks.
        Dim LookupList = Lookups.GetLookupDataList(LookupType, WithNone, NoneText, True, -1, -1, "")

        chk.Properties.Items.Clear()

        For Each item In LookupList
            chk.Properties.Items.Add(item.LookupId, item.LookupName)
        Next

    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub FillLookup(ByRef chk As CheckedListBoxControl,
                          LookupType As LookupTypeEnum,
                          Optional WithNone As Boolean = False,
                          Optional NoneText As String = "",
                          Optional GetCached As Boolean = True,
                          Optional Param1 As Integer = -1)

        Dim LookupList = Lookups.GetLookupDataList(LookupType, WithNone, NoneText, GetCached, Param1, -1, "")

        With chk
            .DataSource = LookupList
            .ValueMember = "LookupId"
            .DisplayMember = "LookupName"
        End With

    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Function GetCheckIds(chk As CheckedComboBoxEdit) As String

        Dim result As String = ""
        Dim id As Integer = -1

        For i As Integer = 0 To chk.Properties.Items.Count - 1
            If chk.Properties.Items(i).CheckState = CheckState.Checked Then
                id = CInt(DirectCast(chk.Properties.Items(i), ListBoxItem).Value)
                ' Prefixing a comma lets each ID be matched with a comma on both sides. With
                ' result "3,12," the search text is ",3,12,", so checking 2 looks for ",2," and
                ' does not falsely match inside ",12,".
                If id <> -1 AndAlso Not ("," & result).Contains("," & id.ToString & ",") Then
                    result &= id.ToString & ","
                End If
            End If
        Next

        ' Removes the trailing comma: "3,12," becomes "3,12".
        If result <> "" Then result = result.Substring(0, result.Length - 1)

        Return result

    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function GetCheckIds(chk As CheckedListBoxControl) As String

        Dim result As String = ""

        For Each index As Integer In chk.CheckedIndices
            result += chk.GetItemValue(index).ToString & ","
        Next

        If result <> "" Then
            result = result.Substring(0, result.Length - 1)
        End If

        Return result

    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function GetCheckIdsList(chk As CheckedListBoxControl) As List(Of Integer)

        Dim result As New List(Of Integer)
        Dim chkIs = GetCheckIds(chk)

        ' The guard matters because splitting "" yields one empty element, and CInt on it would
        ' throw; an empty list is returned instead.
        If chkIs <> "" Then

            For Each item In chkIs.Split(","c)
                result.Add(CInt(item))
            Next

        End If

        Return result

    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function IsCheckedItem(chk As CheckedListBoxControl, RecordId As Integer) As Boolean

        For Each index As Integer In chk.CheckedIndices
            If RecordId = CInt(chk.GetItemValue(index)) Then
                Return True
            End If
        Next

        Return False

    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function GetCheckIds(trv As TreeList, IdColumnName As String) As String

        Dim result As String = ""
        Dim id As Integer = -1

        For Each item In trv.GetAllCheckedNodes
            id = CInt((item.GetValue(IdColumnName)))
            If id <> -1 AndAlso Not ("," & result).Contains("," & id.ToString & ",") Then
                result &= id.ToString & ","
            End If
        Next

        If result <> "" Then result = result.Substring(0, result.Length - 1)

        Return result

    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Sub CheckIds(ByVal chk As CheckedListBoxControl, ByVal Ids As String)

        If Ids <> "" Then

            Dim strIds() As String = Ids.Split(","c)

            ' Every ID is compared against every item, so an ID that appears on several items
            ' checks all of them. A blank token such as the middle of "3,,5" makes CInt throw.
            For i As Integer = 0 To strIds.Length - 1
                For j As Integer = 0 To chk.ItemCount - 1
                    If CInt(chk.GetItemValue(j)) = CInt(strIds(i)) Then
                        chk.SetItemChecked(j, True)
                    End If
                Next
            Next
        End If

    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub CheckIds(chk As CheckedListBoxControl, Ids As List(Of Integer))

        Dim strIds As String = ""

        For Each id In Ids
            strIds &= id.ToString & ","
        Next

        If strIds <> "" Then
            strIds = strIds.Substring(0, strIds.Length - 1)
        End If

        CheckIds(chk, strIds)

    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub CheckIds(ByVal chk As CheckedComboBoxEdit, ByVal Ids As String)

        If Ids <> "" Then

            Dim strIds() As String = Ids.Split(","c)

            For i As Integer = 0 To strIds.Length - 1
                For j As Integer = 0 To chk.Properties.Items.Count - 1
                    If CInt(DirectCast(chk.Properties.Items(j), ListBoxItem).Value) = CInt(strIds(i)) Then
                        chk.Properties.Items(j).CheckState = CheckState.Checked
                    End If
                Next
            Next
        End If

    End Sub

End Module

' Part of the replacement for the LORSAZO application server (the real one can't be had here): the forms and drawer,
' favourites, quick search, lookups and the SQL that the client sends.
Imports System.ServiceModel
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Utility

Partial Public Class Service

#Region "Record names"

    ''' <summary>The name of a record: a voucher's number; its "...Name" member named after the class or its last words (TableName of a LogTable), else its first "...Name" member, else its first text.</summary>
    Private Shared Function RecordName(rec As Object) As String
        If TypeOf rec Is Finance.Voucher Then Return CType(rec, Finance.Voucher).VhrNo
        Dim texts = Store.ScalarMembers(rec.GetType()).Where(Function(m) m.PropertyType Is GetType(String)).ToList()
        Dim p = If(If(texts.FirstOrDefault(Function(x) x.Name.EndsWith("Name") AndAlso rec.GetType().Name.EndsWith(x.Name.Substring(0, x.Name.Length - 4))), texts.FirstOrDefault(Function(x) x.Name.EndsWith("Name"))), texts.FirstOrDefault())
        Return If(p Is Nothing, "", CStr(p.GetValue(rec)))
    End Function

    ''' <summary>The number or code of a record (its first "...No" or "...Code" member), else "".</summary>
    Private Shared Function RecordNumber(rec As Object) As String
        Dim p = Store.ScalarMembers(rec.GetType()).FirstOrDefault(Function(x) x.PropertyType Is GetType(String) AndAlso (x.Name.EndsWith("No") OrElse x.Name.EndsWith("Code")))
        Return If(p Is Nothing, "", CStr(p.GetValue(rec)))
    End Function

    Private Shared Function SearchResult(s As Store.Stored) As QuickSearchResult
        Return New QuickSearchResult With {.RecordId = CInt(s.Key), .RecordName = RecordName(s.Rec), .Description = RecordNumber(s.Rec)}
    End Function

    ''' <summary>The records of a ListType whose texts contain (or, Exact, equal) the text.</summary>
    Private Shared Function Search(ListType As ListType, Text As String, CompanyId As Integer, Exact As Boolean) As IEnumerable(Of Store.Stored)
        Dim t = ListClass(ListType, Nothing)
        Dim texts = Store.ScalarMembers(t).Where(Function(p) p.PropertyType Is GetType(String)).ToList()
        Dim company = If(CompanyId > 0, Prop(t, "CompanyId"), Nothing)
        Return Store.Records(t).Where(Function(s) Not s.Deleted AndAlso (company Is Nothing OrElse CInt(company.GetValue(s.Rec)) = CompanyId) AndAlso
                                          texts.Any(Function(p) If(Exact, String.Equals(CStr(p.GetValue(s.Rec)), Text, StringComparison.OrdinalIgnoreCase),
                                                                     If(CStr(p.GetValue(s.Rec)), "").IndexOf(Text, StringComparison.OrdinalIgnoreCase) >= 0)))
    End Function

    ''' <summary>The ListType of a form code (a list's code is its ListType's name).</summary>
    Private Shared Function ListTypeOf(FormCode As String) As ListType
        Dim lt As ListType
        ' The point-of-sale codes begin "ps" (psSalesInvoice), their lists "POS"; another table's code (fnVhr) names the
        ' list of its name after the module's prefix.
        If FormCode.StartsWith("ps") AndAlso [Enum].TryParse("POS" & FormCode.Substring(2), True, lt) Then Return lt
        If Not [Enum].TryParse(FormCode, True, lt) AndAlso Not (FormCode.Length > 2 AndAlso [Enum].TryParse(FormCode.Substring(2), True, lt)) Then Throw New FaultException(FormCode & " has no list to search")
        Return lt
    End Function

    Public Function QuickSearch(CompanyId As Integer, UserId As Integer, UDFName As String, SearchText As String) As List(Of QuickSearchResult) Implements ISCOBALService.QuickSearch
        Return Search(ListTypeOf(UDFName), SearchText, CompanyId, False).Select(Function(s) SearchResult(s)).ToList()
    End Function

    Public Function QuickLookup(ListType As ListType, Value As String, CompanyId As Integer) As QuickSearchResult Implements ISCOBALService.QuickLookup
        Dim s = Search(ListType, Value, CompanyId, True).FirstOrDefault()
        Return If(s Is Nothing, Nothing, SearchResult(s))
    End Function

    Public Function GetQBText(ListType As ListType, QBValue As Integer) As String Implements ISCOBALService.GetQBText
        If ListType = ListType.Ledger_Dimension_Value Then Return AllDimensionValues().Where(Function(x) x.DimensionValueId = QBValue).Select(Function(x) x.Value).DefaultIfEmpty("").First()
        Dim s = Store.Records(ListClass(ListType, Nothing)).FirstOrDefault(Function(r) r.Key = QBValue)
        Return If(s Is Nothing, "", RecordName(s.Rec))
    End Function

#End Region

#Region "Forms, drawer and favourites"

    ''' <summary>The drawer: one row per active drawer entry in order, with its form's code and names.</summary>
    Public Function FormDrawerMenu(LanguageId As Integer, Arg2 As Integer, Arg3 As Boolean) As List(Of utForm) Implements ISCOBALService.FormDrawerMenu
        Dim forms = Store.List(Of utForm)().ToDictionary(Function(f) f.FormId)
        Dim res As New List(Of utForm)
        For Each d In Store.List(Of FormDrawer)(Function(x) x.IsActive).OrderBy(Function(x) x.SortNo)
            Dim row = If(forms.ContainsKey(d.FormId), Copy(Of utForm)(forms(d.FormId)), New utForm)
            For Each p In Store.ScalarMembers(GetType(FormDrawer)).Where(Function(x) x.Name <> "FormId")
                SetMember(row, p.Name, p.GetValue(d))
            Next
            If String.IsNullOrEmpty(row.FormName) Then row.FormName = d.DrawerName
            If forms.ContainsKey(d.FormId) Then row.SVGImage = forms(d.FormId).SVGImage
            res.Add(row)
        Next
        Return res
    End Function

    Public Function FormFavoriteList(CompanyId As Integer, UserId As Integer, LanguageId As Integer, FavType As FavoriteType) As List(Of FormFavorite) Implements ISCOBALService.FormFavoriteList
        Return Store.List(Of FormFavorite)(Function(f) f.UserId = UserId AndAlso f.FavoriteTypeId = CInt(FavType))
    End Function

    ''' <summary>Stores a favourite (its names and icon from its form); one sent with IsDeleted removes it.</summary>
    Public Sub FormFavoriteSave(FrmFavorite As FormFavorite, UserId As Integer) Implements ISCOBALService.FormFavoriteSave
        If FrmFavorite.IsDeleted Then
            Store.Delete(GetType(FormFavorite), FrmFavorite.FormFavoriteId)
            Return
        End If
        Dim frm = Store.List(Of utForm)(Function(f) f.FormCode = FrmFavorite.FormCode).FirstOrDefault()
        If frm IsNot Nothing Then
            If String.IsNullOrEmpty(FrmFavorite.FormName) Then FrmFavorite.FormName = frm.FormName
            If String.IsNullOrEmpty(FrmFavorite.FormNameSingular) Then FrmFavorite.FormNameSingular = CStr(If(GetMember(frm, "FormNameSingular"), frm.FormName))
            If FrmFavorite.SVGImage Is Nothing Then FrmFavorite.SVGImage = frm.SVGImage
            If String.IsNullOrEmpty(FrmFavorite.FormDescription) Then FrmFavorite.FormDescription = frm.FormDescription
        End If
        Store.Save(FrmFavorite)
    End Sub

    ''' <summary>Moves a favourite one place up (-1) or down (1) among the user's favourites of its group.</summary>
    Public Sub FormFavoriteMoveUpDown(ItemId As Integer, Direction As Integer, UserId As Integer) Implements ISCOBALService.FormFavoriteMoveUpDown
        Dim item = Store.List(Of FormFavorite)(Function(f) f.FormFavoriteId = ItemId).FirstOrDefault()
        If item Is Nothing Then Return
        Dim group = Store.List(Of FormFavorite)(Function(f) f.UserId = item.UserId AndAlso f.FavoriteTypeId = item.FavoriteTypeId)
        Dim i = group.FindIndex(Function(f) f.FormFavoriteId = ItemId)
        Dim j = i + Math.Sign(Direction)
        If j < 0 OrElse j >= group.Count Then Return
        ' The two favourites swap their keys, which give the order.
        Dim other = group(j)
        Dim otherId = other.FormFavoriteId
        other.FormFavoriteId = ItemId
        item.FormFavoriteId = otherId
        Store.Save(item)
        Store.Save(other)
    End Sub

#End Region

#Region "Lookups"

    ''' <summary>
    ''' The values of a lookup type: from the records of its list operation where a LookupSource names one (Countries,
    ''' Areas...), with the record's reference name (a document type's), else the stored lookup values of the type; each
    ''' with its name as a path through its parents.
    ''' </summary>
    Private Shared Function LookupValues(LookupTypeId As Integer, WithDeleted As Boolean, Optional Param2 As Integer = -1) As List(Of LookupValue)
        Dim src = Store.List(Of LookupSource)(Function(x) x.LookupTypeId = LookupTypeId).FirstOrDefault()
        Dim values As List(Of LookupValue)
        If src IsNot Nothing Then
            ' A list whose entity has no record class has nothing stored, so no values.
            Dim t = EntityType(src.ListOperation)
            Dim recs = If(t Is Nothing, New List(Of Store.Stored), Store.Records(t))
            ' An image is picked by its place in the client's picture collection (the images not deleted, as ImageList gives them).
            Dim images = If(t Is GetType(Common.IImage), recs.Where(Function(s) Not s.Deleted).ToList(), Nothing)
            Dim byParam2 = Param2 > 0 AndAlso src.Param2Member IsNot Nothing
            values = recs.Where(Function(s) (WithDeleted OrElse Not s.Deleted) AndAlso (Not byParam2 OrElse Convert.ToInt32(GetMember(s.Rec, src.Param2Member)) = Param2)).
                Select(Function(s) New LookupValue With {.LookupTypeId = LookupTypeId, .ImageIndex = If(images Is Nothing, 0, images.IndexOf(s)),
                                                         .LookupId = If(images IsNot Nothing, images.IndexOf(s), Convert.ToInt32(If(src.IdMember Is Nothing, s.Key, GetMember(s.Rec, src.IdMember)))),
                                                         .LookupName = CStr(If(src.NameMember Is Nothing, RecordName(s.Rec), GetMember(s.Rec, src.NameMember))),
                                                         .ParentId = If(src.ParentMember Is Nothing, 0, Convert.ToInt32(GetMember(s.Rec, src.ParentMember))),
                                                         .RefName = CStr(GetMember(s.Rec, "RefName"))}).ToList()
        Else
            values = Store.Records(GetType(LookupValue)).Where(Function(s) (WithDeleted OrElse Not s.Deleted) AndAlso CType(s.Rec, LookupValue).LookupTypeId = LookupTypeId).
                Select(Function(s) CType(s.Rec, LookupValue)).OrderBy(Function(v) v.SortNo).ToList()
        End If
        Return values
    End Function

    Private Shared Function ToLookup(v As LookupValue, All As List(Of LookupValue)) As Lookup
        Dim l = Copy(Of Lookup)(v)
        Dim path = v.LookupName, p = v, depth = 0
        While p.ParentId > 0 AndAlso depth < 20
            Dim parentId = p.ParentId
            p = All.FirstOrDefault(Function(x) x.LookupId = parentId)
            If p Is Nothing Then Exit While
            path = p.LookupName & " / " & path
            depth += 1
        End While
        SetMember(l, "LookupNameAsPath", path)
        Return l
    End Function

    Public Function LookupList(LookupTypeId As Integer, WithDeleted As Boolean) As List(Of Lookup) Implements ISCOBALService.LookupList
        Dim values = LookupValues(LookupTypeId, WithDeleted)
        Return values.Select(Function(v) ToLookup(v, values)).ToList()
    End Function

    ''' <summary>
    ''' The values of a lookup type under a parent (Param1), with a source's Param2Member equal to Param2, and for a
    ''' reference name (Param3), when given. Param1 names a parent only for a type whose values have one (a source's
    ''' ParentMember, or stored values with a parent).
    ''' </summary>
    Public Function LookupDataList(LookupTypeId As Integer, Param1 As Integer, Param2 As Integer, Param3 As String) As List(Of Lookup) Implements ISCOBALService.LookupDataList
        Dim values = LookupValues(LookupTypeId, False, Param2)
        Dim src = Store.List(Of LookupSource)(Function(x) x.LookupTypeId = LookupTypeId).FirstOrDefault()
        Dim byParent = Param1 > 0 AndAlso If(src Is Nothing, values.Any(Function(v) v.ParentId > 0), src.ParentMember IsNot Nothing)
        Return values.Where(Function(v) (Not byParent OrElse v.ParentId = Param1) AndAlso (String.IsNullOrEmpty(Param3) OrElse String.IsNullOrEmpty(v.RefName) OrElse v.RefName = Param3)).
            Select(Function(v) ToLookup(v, values)).ToList()
    End Function

    Public Function LookupRow(LookupTypeId As Integer, Id As Integer) As Lookup Implements ISCOBALService.LookupRow
        Dim values = LookupValues(LookupTypeId, True)
        Dim v = values.FirstOrDefault(Function(x) x.LookupId = Id)
        Return If(v Is Nothing, Nothing, ToLookup(v, values))
    End Function

    ''' <summary>Stores a value of a lookup type; a new one (id -1 or 0) gets the next id of its type.</summary>
    Public Function LookupSave(LookupTypeId As Integer, Lookup As Lookup) As Integer Implements ISCOBALService.LookupSave
        Dim all = Store.Records(GetType(LookupValue)).Select(Function(s) CType(s.Rec, LookupValue)).Where(Function(x) x.LookupTypeId = LookupTypeId).ToList()
        Dim v = If(Lookup.LookupId > 0, all.FirstOrDefault(Function(x) x.LookupId = Lookup.LookupId), Nothing)
        If v Is Nothing Then v = New LookupValue With {.LookupTypeId = LookupTypeId, .LookupId = If(all.Count = 0, 1, all.Max(Function(x) x.LookupId) + 1)}
        Dim id = v.LookupId, key = v.LookupValueId
        For Each p In Store.ScalarMembers(GetType(Lookup))
            SetMember(v, p.Name, p.GetValue(Lookup))
        Next
        v.LookupId = id : v.LookupValueId = key : v.LookupTypeId = LookupTypeId
        Store.Save(v)
        Return id
    End Function

#End Region

#Region "SQL"

    ''' <summary>Runs the client's query over the stored tables (one per class, a column per member).</summary>
    Public Function AdhocExecuteSQLStatement(Query As String) As DataTable Implements ISCOBALService.AdhocExecuteSQLStatement
        Return Store.Query(Query)
    End Function

#End Region

End Class

' Part of the replacement for the LORSAZO application server: who may use a record (AccessCtl) and which
' items are linked to a record (AssociateCtrl).
Imports System.Runtime.Serialization
Imports LORSAZO.Model.Common

''' <summary>The roles allowed to use a record; none kept means everyone.</summary>
<DataContract>
Public Class RecordAccess
    <DataMember> Public Property RecordAccessId As Integer
    <DataMember> Public Property RefName As String
    <DataMember> Public Property RefId As Integer
    <DataMember> Public Property RoleIds As String
End Class

''' <summary>An item linked to a record, by the kind of link.</summary>
<DataContract>
Public Class AssociateLink
    <DataMember> Public Property AssociateLinkId As Integer
    <DataMember> Public Property SType As Integer
    <DataMember> Public Property RefId As Integer
    <DataMember> Public Property ItemId As Integer
End Class

Partial Public Class Service

    Public Function AccessRoleIds(RefName As String, RefId As Integer) As String Implements ISCOBALService.AccessRoleIds
        Dim a = Store.List(Of RecordAccess)(Function(x) x.RefName = RefName AndAlso x.RefId = RefId).FirstOrDefault()
        Return If(a Is Nothing, "", a.RoleIds)
    End Function

    Public Sub AccessSave(RefName As String, RefId As Integer, RoleIds As String, UserId As Integer) Implements ISCOBALService.AccessSave
        Dim a = If(Store.List(Of RecordAccess)(Function(x) x.RefName = RefName AndAlso x.RefId = RefId).FirstOrDefault(), New RecordAccess With {.RefName = RefName, .RefId = RefId})
        a.RoleIds = If(RoleIds, "")
        Store.Save(a)
    End Sub

    ''' <summary>The records of the kind SType names (Accounts, Areas, Attribute, Category...): linked to RefId, or not linked to it.</summary>
    Public Function AssociateList(SType As AssociateType, RefId As Integer, Associated As Boolean) As List(Of Lookup) Implements ISCOBALService.AssociateList
        Dim linked = New HashSet(Of Integer)(Store.List(Of AssociateLink)(Function(x) x.SType = SType AndAlso x.RefId = RefId).Select(Function(x) x.ItemId))
        Dim t = EntityType(SType.ToString().TrimEnd("s"c) & "List")
        ' A kind with no stored record class (vendors) has nothing to link yet.
        If t Is Nothing Then Return New List(Of Lookup)
        Return Store.Records(t).Where(Function(s) Not s.Deleted AndAlso linked.Contains(CInt(s.Key)) = Associated).
            Select(Function(s) New Lookup With {.LookupId = CInt(s.Key), .LookupName = RecordName(s.Rec)}).ToList()
    End Function

    Public Sub AssociateSave(SType As AssociateType, RefId As Integer, Ids As String, UserId As Integer) Implements ISCOBALService.AssociateSave
        For Each s In Store.Records(GetType(AssociateLink)).Where(Function(x) CType(x.Rec, AssociateLink).SType = SType AndAlso CType(x.Rec, AssociateLink).RefId = RefId)
            Store.Delete(GetType(AssociateLink), s.Key)
        Next
        For Each id In If(Ids, "").Split({","c}, StringSplitOptions.RemoveEmptyEntries)
            Store.Save(New AssociateLink With {.SType = SType, .RefId = RefId, .ItemId = CInt(id)})
        Next
    End Sub

End Class

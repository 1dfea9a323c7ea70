Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference

''' <summary>
''' The items of the lookup lists (FillLookup and the forms), read from the server once per type and
''' kept until the cache is cleared.
''' </summary>
Module Lookups

#Region "Cache"

    Private ReadOnly CachedLookups As New Dictionary(Of String, List(Of Lookup))

    Public Sub ClearCache()
        SyncLock CachedLookups
            CachedLookups.Clear()
        End SyncLock
    End Sub

#End Region

#Region "Lookup data"

    ''' <summary>
    ''' The values of a lookup type, sorted as the server sends them. WithNone puts an item with id -1
    ''' and NoneText first. GetCached reuses the list read before; False reads it again and renews the
    ''' cache. Param1 to Param3 narrow the values (a parent, a reference name), each set of them kept apart.
    ''' </summary>
    Public Function GetLookupDataList(ByVal LookupType As LookupTypeEnum, ByVal WithNone As Boolean, ByVal NoneText As String, ByVal GetCached As Boolean,
                                      ByVal Param1 As Integer, ByVal Param2 As Integer, ByVal Param3 As String) As List(Of Lookup)
        Dim lst As List(Of Lookup) = Nothing
        Dim key As String = String.Join("|", CInt(LookupType), Param1, Param2, Param3)
        SyncLock CachedLookups
            If GetCached Then CachedLookups.TryGetValue(key, lst)
        End SyncLock
        If lst Is Nothing Then
            Using s As New WCFServiceProvider
                lst = s.channel.LookupDataList(CInt(LookupType), Param1, Param2, Param3)
            End Using
            If lst Is Nothing Then lst = New List(Of Lookup)
            SyncLock CachedLookups
                CachedLookups(key) = lst
            End SyncLock
        End If
        ' A copy, so that the None item and the callers' changes stay out of the cache.
        Dim result As New List(Of Lookup)(lst)
        If WithNone Then result.Insert(0, New Lookup With {.LookupId = -1, .LookupName = NoneText, .SortNo = -1})
        Return result
    End Function

    ''' <summary>
    ''' The id of the value whose name matches (case and outer spaces ignored), or -1.
    ''' </summary>
    Public Function GetLookupId(ByVal LookupType As LookupTypeEnum, ByVal Name As String, ByVal GetCached As Boolean, ByVal Param1 As Integer) As Integer
        If String.IsNullOrWhiteSpace(Name) Then Return -1
        Dim item As Lookup = GetLookupDataList(LookupType, False, "", GetCached, Param1, -1, "").
            Find(Function(x) String.Equals(If(x.LookupName, "").Trim(), Name.Trim(), StringComparison.OrdinalIgnoreCase))
        Return If(item Is Nothing, -1, item.LookupId)
    End Function

#End Region

End Module

Imports System.Windows.Forms
Imports LORSAZO
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference

''' <summary>
''' What every list rests on: the client's ListHelper over the replacement server's store.
''' </summary>
<Collection("Server")>
Public Class AreaStoreTests
    Private ReadOnly fx As ServerFixture

    Public Sub New(fx As ServerFixture)
        Me.fx = fx
        Session.BeginBehindLicence(False)
    End Sub

    ''' <summary>
    ''' True when the id is among the area list's rows, which include deleted areas only when
    ''' WithDeleted is set.
    ''' </summary>
    Private Shared Function Listed(id As Integer, WithDeleted As Boolean) As Boolean
        Return ListHelper.GetListData(New ListArgs With {.ListType = ListType.Area, .WithDeleted = WithDeleted}).
            Any(Function(o) CType(o, Area).AreaId = id)
    End Function

    <Fact>
    Public Sub SavedAreaIsListedDeletedRestoredFoundByExistsAndKeptAcrossARestart()
        ' A GUID makes the name unique, so Exists can't match an area left by another run.
        Dim name As String = "Area " & Guid.NewGuid().ToString("N")
        Dim id As Integer
        Using s As New WCFServiceProvider
            ' AreaId -1 saves a new area; the server returns its new id.
            id = s.channel.AreaSave(New Area With {.AreaId = -1, .AreaName = name}, PublicMdl.CurrentUser.UserId)
        End Using
        Assert.True(id > 0)
        Assert.True(Listed(id, False))
        Assert.True(ListHelper.Exists(ListType.Area, "AreaId", "AreaName", name, -1))
        ' Excluding the area's own id, its name no longer counts as taken.
        Assert.False(ListHelper.Exists(ListType.Area, "AreaId", "AreaName", name, id))

        Using w As New DialogWatcher With {.Answer = DialogResult.Yes}
            ' True deletes and False restores; a deleted area shows only in the list that includes
            ' deleted rows.
            Assert.True(ListHelper.DeleteOrRestoreRecord(ListType.Area, "AreaId", id.ToString(), name, True))
            Assert.False(Listed(id, False))
            Assert.True(Listed(id, True))
            Assert.True(ListHelper.DeleteOrRestoreRecord(ListType.Area, "AreaId", id.ToString(), name, False))
        End Using
        Assert.True(Listed(id, False))

        ' Restarting the server checks that the area was stored, not only held by the running
        ' server.
        fx.StopServer()
        fx.StartServer()
        Using s As New WCFServiceProvider
            Assert.Equal(name, s.channel.AreaRow(id).AreaName)
        End Using
    End Sub

End Class

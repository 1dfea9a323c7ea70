Imports System.ComponentModel
Imports LORSAZO
Imports LORSAZO.Model.Common

''' <summary>
''' The users and roles of an organisation unit (the grid of OUFrm): each assignment is kept beside the others.
''' </summary>
<Collection("Server")>
Public Class UserRoleOUTests

    Public Sub New(fx As ServerFixture)
        Session.BeginBehindLicence(False)
    End Sub

    <Fact>
    Public Sub UnitAssignments_AreKeptSideBySideAndADeletedOneGoes()
        Dim OUId As Integer = 900 + New Random().Next(99)
        ' The unit id is drawn at random from 900 to 998, so repeated runs seldom land on a unit
        ' that already holds assignments from an earlier run.
        Dim ctl As New UserRoleOUCtl With {.ReferType = UserRoleOUCtl.RefType.OU, .ReferId = OUId}
        ctl.BindData()
        ' The grid's data source is a BindingList, so adding to it gives the control new rows,
        ' much as typing them into the grid would.
        Dim rows = CType(ctl.grdData.DataSource, BindingList(Of UserRoleOU))
        rows.Add(New UserRoleOU With {.UserId = 1, .RoleId = 1, .IsHeadOfOU = True})
        rows.Add(New UserRoleOU With {.UserId = 2, .RoleId = 1})
        rows.Add(New UserRoleOU With {.UserId = 3, .RoleId = 2})
        ctl.SaveData()
        ' The list is read again after saving, and the assertions below expect every row to carry
        ' the unit id set through ReferId.
        rows = CType(ctl.grdData.DataSource, BindingList(Of UserRoleOU))
        Assert.Equal({1, 2, 3}, rows.Select(Function(r) r.UserId).OrderBy(Function(u) u).ToArray())
        Assert.True(rows.All(Function(r) r.OUId = OUId))

        ' Deletion is only a flag on the row; the next SaveData is what removes it on the server.
        rows.First(Function(r) r.UserId = 2).IsDeleted = True
        ctl.SaveData()
        Using s As New WCFReference.WCFServiceProvider
            ' This is read from the server, not from the grid, so it shows what the save stored.
            Dim kept = s.channel.UserRoleOUList(-1, -1, OUId)
            Assert.Equal({1, 3}, kept.Select(Function(r) r.UserId).OrderBy(Function(u) u).ToArray())
            Assert.True(kept.First(Function(r) r.UserId = 1).IsHeadOfOU)
            ' User 1 still has a role-1 assignment in some other unit, so saving this unit's
            ' assignments leaves those of other units alone.
            Assert.Contains(s.channel.UserRoleOUList(1, -1, -1), Function(r) r.RoleId = 1 AndAlso r.OUId <> OUId)
        End Using
    End Sub

End Class

''' <summary>
''' Loads the organizational units the current user can see, filtered by company, user, OUTypeId and
''' RoleTypeId (both -1 unless set), from a WCF service into the tree trvOU, and turns tree nodes
''' into a list of user ids. BindData must run before SelectedUsers has nodes to read, and F5 in the
''' tree rebinds.
''' </summary>
Public Class OUChartCtrl
    Public Property OUTypeId As Integer = -1
    Public Property RoleTypeId As Integer = -1
    Private Sub OUChartCtrl_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Public Sub BindData()
        Dim OUList As List(Of Model.Common.OU)
        Using wcf As New LORSAZO.WCFReference.WCFServiceProvider
            OUList = wcf.channel.OUListByUser(PublicMdl.CurrentUser.CurrentCompany.CompanyId, PublicMdl.CurrentUser.UserId, OUTypeId, RoleTypeId)
        End Using
        ' ParentId links each row to the row with the matching OUId, turning the flat list into a
        ' hierarchy.
        Me.trvOU.ParentFieldName = "ParentId"
        Me.trvOU.KeyFieldName = "OUId"
        Me.trvOU.ImageIndexFieldName = "ImageIndex"
        Me.trvOU.DataSource = OUList
        Me.trvOU.ExpandAll()
    End Sub

    Public Function SelectedUsers() As String
        Dim strUsers As String = ""
        Dim u As Integer = -1
        ' With nothing checked every node counts, otherwise only checked nodes.
        If Me.trvOU.GetAllCheckedNodes.Count = 0 Then
            For Each n In Me.trvOU.GetNodeList
                u = n.GetValue("UserId")
                ' The leading comma makes the search match whole ids: with "12,3," the test for 2
                ' looks for ",2," in ",12,3," and fails, so 2 is added. Nodes whose UserId is -1
                ' are skipped.
                If u <> -1 AndAlso Not ("," & strUsers).Contains("," & u.ToString & ",") Then
                    strUsers &= u.ToString & ","
                End If
            Next


        Else

            For Each n In Me.trvOU.GetAllCheckedNodes
                u = n.GetValue("UserId")
                If u <> -1 AndAlso Not ("," & strUsers).Contains("," & u.ToString & ",") Then
                    strUsers &= u.ToString & ","
                End If
            Next
        End If
        ' Keeps a trailing comma, as "12,3,", or "" when no ids were found.
        Return strUsers
    End Function
    Private Sub trvOU_KeyDown(sender As Object, e As KeyEventArgs) Handles trvOU.KeyDown

        If e.KeyCode = Keys.F5 Then
            Me.BindData()
        End If

    End Sub
End Class

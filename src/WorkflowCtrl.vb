''' <summary>
''' Carries a process identifier and a record identifier, each -1 until a caller sets it, plus a
''' private workflow request.
''' </summary>
Public Class WorkflowCtrl

    Public Property ProcessId As Integer = -1
    Public Property RecordId As Integer = -1

    Private Request As Model.Workflow.Request


    Public Sub BuildActions()

    End Sub

    Public Function InitiateWorkflowRequest() As Boolean

    End Function


    Private Sub btn_Click(sender As Object, e As EventArgs)

    End Sub
End Class

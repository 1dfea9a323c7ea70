''' <summary>
''' The workflow request panel of a record (a leave request): the workflow control's history and actions.
''' </summary>
Public Class WFRequestInfo
    Inherits WorkflowCtrl
End Class

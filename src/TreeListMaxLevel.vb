''' <summary>
''' A tree list operation that records the deepest node Level among the nodes it executes on.
''' MaxLevel is read afterwards and starts at 0.
''' </summary>
Public Class TreeListMaxLevel
    Inherits DevExpress.XtraTreeList.Nodes.Operations.TreeListOperation

    Private _maxLevel As Integer = 0

    Public Overrides Sub Execute(ByVal node As DevExpress.XtraTreeList.Nodes.TreeListNode)
        If node.Level > _maxLevel Then
            _maxLevel = node.Level
        End If
    End Sub
    Public ReadOnly Property MaxLevel() As Integer
        Get
            Return _maxLevel
        End Get
    End Property
End Class

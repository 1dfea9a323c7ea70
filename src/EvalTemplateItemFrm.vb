''' <summary>
''' Class whose only code here is a constructor that calls InitializeComponent.
''' </summary>
Public Class EvalTemplateItemFrm

    Public Sub New()
        InitializeComponent()
    End Sub

End Class

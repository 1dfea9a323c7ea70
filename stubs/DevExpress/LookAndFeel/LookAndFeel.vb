' Stand-in for DevExpress LookAndFeel (not served by any registry here), on System.Windows.Forms.
Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Private _skinName As String = "DevExpress Style"

        Public Sub New(owner As Object)
            Me.Owner = owner
        End Sub

        Public Shared ReadOnly Property [Default] As New UserLookAndFeel(Nothing)

        Public ReadOnly Property Owner As Object
        Public Property UseDefaultLookAndFeel As Boolean = True

        ' The skin in use: this one's own, or the default's while UseDefaultLookAndFeel is on.
        Public ReadOnly Property SkinName As String
            Get
                If UseDefaultLookAndFeel AndAlso Me IsNot [Default] Then Return [Default].SkinName
                Return _skinName
            End Get
        End Property

        Public Event StyleChanged As EventHandler

        Public Sub SetSkinStyle(skinName As String)
            If String.IsNullOrEmpty(skinName) Then Return
            _skinName = skinName
            RaiseEvent StyleChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public NotInheritable Class DXSkinColors
        Public NotInheritable Class ForeColors
            Public Shared ReadOnly Property Question As Color = Color.FromArgb(0, 114, 198)
        End Class
    End Class
End Namespace

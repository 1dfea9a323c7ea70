Public Class PhotoPreviewFrm

    ''' <summary>The picture shown, zoomed to the window; set before Show.</summary>
    Public Property Photo As Image
        Get
            Return TryCast(picPhoto.EditValue, Image)
        End Get
        Set(value As Image)
            picPhoto.EditValue = value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        Me.Text = Res.GetRes("Preview")
        SetRTL(Me)
    End Sub

End Class

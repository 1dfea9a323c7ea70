' A user control that holds one picture and lets the user load it from a file (Browse button or
' double-click), clear it (Clear button, Delete key or Reset) and open it in a preview form
' (Preview button or F1). The host reads and writes the picture either as an Image or as a byte
' array converted through DrawingHelper.
Imports DevExpress.XtraEditors.Controls

Public Class PhotoCtl


#Region "Methods"

    Private Sub LocalizeMe()
        Me.SetRTL()
        btnBrowse.SetRes("Browse")
    End Sub
#End Region

#Region "Events"

    Private Sub PhotoCtl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Localization runs only at run time, not while the control is shown in the designer.
        If Not Me.DesignMode Then LocalizeMe()
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' This only hides the button; F1 on the picture still opens the preview.
    ''' </summary>
    Public Property EnablePreview() As Boolean
        Get
            Return btnPreview.Visible
        End Get
        Set(ByVal value As Boolean)
            btnPreview.Visible = value
        End Set
    End Property
    Public Property Photo() As Byte()
        Get
            Return DrawingHelper.Image2Byte(picPhoto.Image)
        End Get
        Set(ByVal value As Byte())
            ' A Nothing or zero-length array leaves the current picture unchanged instead of
            ' clearing it; call Reset to clear.
            If Not IsNothing(value) AndAlso value.Length > 0 Then
                picPhoto.Image = DrawingHelper.Byte2Image(value)
            End If
        End Set
    End Property

    Public Property Image() As Image
        Get
            Return picPhoto.Image
        End Get
        Set(ByVal value As Image)
            picPhoto.Image = value
        End Set
    End Property

    Public ReadOnly Property IsEmpty As Boolean
        Get
            If IsNothing(picPhoto.Image) Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public Property PhotoSizeMode As PictureSizeMode
        Get
            Return picPhoto.Properties.SizeMode
        End Get
        Set(ByVal value As PictureSizeMode)
            picPhoto.Properties.SizeMode = value
        End Set
    End Property

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Dim img As Image = FilesHelper.BrowseImageFile()
        ' A Nothing result keeps the current picture.
        If img IsNot Nothing Then
            picPhoto.Image = img
        End If

    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Reset()

    End Sub

    Public Sub Reset()
        picPhoto.Image = Nothing
    End Sub

#End Region

    Private Sub picPhoto_DoubleClick(sender As Object, e As EventArgs) Handles picPhoto.DoubleClick
        ' Passing Nothing is harmless because the browse handler never reads its arguments.
        btnBrowse_Click(Nothing, Nothing)

    End Sub

    Private Sub picPhoto_KeyDown(sender As Object, e As KeyEventArgs) Handles picPhoto.KeyDown
        If e.KeyCode = Keys.Delete Then
            picPhoto.Image = Nothing
        ElseIf e.KeyCode = Keys.F1 Then
            btnPreview_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        ' Each call opens a new non-modal form, so several previews can be open at once.
        Dim frm As New PhotoPreviewFrm
        frm.Photo = picPhoto.Image
        frm.Show()
    End Sub
End Class

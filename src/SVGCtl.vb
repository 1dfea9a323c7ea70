' A user control that holds one SVG image in picPhoto. The image can be set from a picked file, a
' byte array or an SvgImage, and it is cleared with the Clear button or the Delete key. The
' Preview button or F1 opens it in a separate form. Every property reads and writes
' picPhoto.SvgImage, so all of them share that single store.
Imports DevExpress.Utils.Svg

Public Class SVGCtl

    Private Sub LocalizeMe()

        SetRTL(Me)

        btnBrowse.SetRes("Browse", "")
    End Sub

    Public Property SVGImageSize As Integer
        Get
            ' Only the width is returned. This is enough because the setter always makes the size
            ' square: setting 48 gives 48x48, and reading it back gives 48.
            Return picPhoto.SvgImageSize.Width
        End Get
        Set(value As Integer)
            picPhoto.SvgImageSize = New Size(value, value)
        End Set
    End Property


    Private Sub SVGCtl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Localization runs only at run time, not while the control is hosted in the designer.
        If Me.DesignMode Then Return

        LocalizeMe()

    End Sub

    Public Property EnablePreview As Boolean
        Get
            Return btnPreview.Visible
        End Get
        Set(value As Boolean)
            btnPreview.Visible = value
        End Set
    End Property

    Public Property SVGBytes As Byte()
        Get
            Return DrawingHelper.SVG2Byte(picPhoto.SvgImage)
        End Get
        Set(value As Byte())
            picPhoto.SvgImage = DrawingHelper.Byte2SVG(value)
        End Set
    End Property

    Public Property SVGImage As SvgImage
        Get
            Return picPhoto.SvgImage
        End Get
        Set(value As SvgImage)
            picPhoto.SvgImage = value
        End Set
    End Property

    Public ReadOnly Property IsEmpty As Boolean
        Get
            ' True only when no image is assigned.
            If IsNothing(picPhoto.SvgImage) Then
                Return True
            Else
                Return False

            End If
        End Get
    End Property

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Dim svgImg = FilesHelper.BrowseSVGFile()
        ' If the browse returns Nothing, the current image is kept.
        If Not svgImg Is Nothing Then
            picPhoto.SvgImage = svgImg
        End If
    End Sub

    Private Sub UpdateStyle(element As SvgElement, hashtable As Hashtable)
        hashtable("Fill") = "#FF0000"
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Reset()
    End Sub

    Public Sub Reset()
        picPhoto.SvgImage = Nothing
    End Sub

    Private Sub picPhoto_DoubleClick(sender As Object, e As EventArgs) Handles picPhoto.DoubleClick
        ' The browse handler does not use its arguments, so Nothing is passed for both.
        btnBrowse_Click(Nothing, Nothing)
    End Sub

    Private Sub picPhoto_KeyDown(sender As Object, e As KeyEventArgs) Handles picPhoto.KeyDown
        If e.KeyCode = Keys.Delete Then
            Reset()
        ElseIf e.KeyCode = Keys.F1 Then
            ' F1 opens the preview even when EnablePreview has hidden btnPreview.
            btnPreview_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        Dim frm As New PhotoPreviewFrm
        frm.picPhoto.SvgImage = picPhoto.SvgImage
        ' Show opens the form modelessly, so this control stays usable while the preview is open.
        frm.Show()
    End Sub
End Class

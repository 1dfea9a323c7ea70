''' <summary>
''' Converts pictures between byte arrays, files, Base64 text, System.Drawing images and DevExpress
''' SVG images, and resizes images. The byte and stream conversions wrap the data in MemoryStreams.
''' Base642Image decodes to bytes and then reuses Byte2Image, so both follow its length rule.
''' </summary>
Public Class DrawingHelper

    ''' <summary>
    ''' Convert byte array to an image
    ''' </summary>
    Public Shared Function Byte2Image(ByVal ByteArr As Byte()) As System.Drawing.Image
        ' GetUpperBound(0) is the last index, so an empty array (-1) and a one-byte array (0) both
        ' yield Nothing rather than an image.
        If ByteArr.GetUpperBound(0) > 0 Then
            Return System.Drawing.Image.FromStream(New System.IO.MemoryStream(ByteArr))
        Else
            Return Nothing
        End If
    End Function

    Public Shared Function Byte2SVG(ByVal ByteArr As Byte()) As DevExpress.Utils.Svg.SvgImage
        Return DevExpress.Utils.Svg.SvgImage.FromStream(New System.IO.MemoryStream(ByteArr))
    End Function

    ''' <summary>
    ''' Convert image to byte array
    ''' </summary>
    Public Shared Function Image2Byte(ByVal Img As System.Drawing.Image) As Byte()
        ' No picture gives no bytes, as .NET's ImageConverter does (Mono's throws on Nothing).
        If Img Is Nothing Then Return New Byte() {}
        Dim ImgConverter As System.Drawing.ImageConverter

        ImgConverter = New System.Drawing.ImageConverter()

        Return CType(ImgConverter.ConvertTo(Img, GetType(Byte())), Byte())

    End Function

    Public Shared Function SVG2Byte(ByVal Img As DevExpress.Utils.Svg.SvgImage) As Byte()
        Dim ms As New System.IO.MemoryStream
        Img.Save(ms)
        Return ms.ToArray
    End Function

    ''' <summary>
    ''' Read a file into a byte array
    ''' </summary>
    Public Shared Function File2Byte(ByVal filename As String) As Byte()
        Dim fileinfo As New System.IO.FileInfo(filename)
        Dim buff As Byte()
        Dim numBytes As Long = fileinfo.Length
        Dim fs As New System.IO.FileStream(filename, IO.FileMode.Open, IO.FileAccess.Read)
        Dim br As New System.IO.BinaryReader(fs)
        ' The length comes from FileInfo before the file is opened, and CInt throws
        ' OverflowException for files over Integer.MaxValue bytes.
        buff = br.ReadBytes(CInt(numBytes))
        br.Close()
        fs.Close()
        Return buff
    End Function

    Public Shared Function Base642Image(ByVal base64 As String) As System.Drawing.Image
        ' Only a PNG data-URI prefix is removed; any other prefix stays in the text and makes
        ' FromBase64String throw a FormatException.
        base64 = base64.Replace("data:image/png;base64,", String.Empty)
        Return DrawingHelper.Byte2Image(System.Convert.FromBase64String(base64))
    End Function

    Public Shared Function ResizeImage(ByVal InputImage As Image, ByVal Width As Integer, ByVal Height As Integer) As Image
        ' Passing -1 for one side derives it from the other and keeps the aspect ratio: a 640x480
        ' image with Width 300 and Height -1 gets Height CInt(300 * 0.75) = 225.
        If Width = -1 Then
            Width = CInt(Height * (InputImage.Width / InputImage.Height))
        End If
        If Height = -1 Then
            Height = CInt(Width * (InputImage.Height / InputImage.Width))
        End If
        Return New Drawing.Bitmap(InputImage, New Drawing.Size(Width, Height))
    End Function

    Public Shared Function IconSizeToSize(ByVal ISize As LORSAZO.Model.Utility.IconSize) As System.Drawing.Size
        ' Any IconSize other than the three listed falls through, so the function returns an empty
        ' Size (0, 0).
        Select Case ISize
            Case Model.Utility.IconSize.Small
                Return New Drawing.Size(16, 16)
            Case Model.Utility.IconSize.Medium
                Return New Drawing.Size(24, 24)
            Case Model.Utility.IconSize.Large
                Return New Drawing.Size(32, 32)
        End Select
    End Function

End Class

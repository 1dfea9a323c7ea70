' Stand-in for DevExpress image collections and SVG images (not served by any registry here), on System.Windows.Forms.
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO

Namespace DevExpress.Utils.Svg
    ' One drawable element of an SVG image, as handed to the style callback of SvgImage.Clone.
    Public Class SvgElement
        Public Sub New(node As Xml.Linq.XElement)
            Me.Node = node
        End Sub

        Public ReadOnly Property Node As Xml.Linq.XElement
    End Class

    Public Class SvgImageConverter
        Inherits TypeConverter

        Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
            Return sourceType Is GetType(Byte()) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function

        Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object
            Dim b As Byte() = TryCast(value, Byte())
            If b IsNot Nothing Then Return New SvgImage(b)
            Return MyBase.ConvertFrom(context, culture, value)
        End Function

        Public Overrides Function CanConvertTo(context As ITypeDescriptorContext, destinationType As Type) As Boolean
            Return destinationType Is GetType(Byte()) OrElse MyBase.CanConvertTo(context, destinationType)
        End Function

        Public Overrides Function ConvertTo(context As ITypeDescriptorContext, culture As CultureInfo, value As Object, destinationType As Type) As Object
            If destinationType Is GetType(Byte()) AndAlso TypeOf value Is SvgImage Then Return CType(value, SvgImage).GetBytes()
            Return MyBase.ConvertTo(context, culture, value, destinationType)
        End Function
    End Class

    <TypeConverter(GetType(SvgImageConverter))>
    Public Class SvgImage
        Private ReadOnly _bytes As Byte()

        Public Sub New(bytes As Byte())
            _bytes = If(bytes, New Byte() {})
        End Sub

        Public Shared Function FromStream(stream As Stream) As SvgImage
            Dim ms As New MemoryStream
            stream.CopyTo(ms)
            Return New SvgImage(ms.ToArray())
        End Function

        Public Shared Function FromFile(path As String) As SvgImage
            Return New SvgImage(File.ReadAllBytes(path))
        End Function

        Public Sub Save(stream As Stream)
            stream.Write(_bytes, 0, _bytes.Length)
        End Sub

        Public Function GetBytes() As Byte()
            Return CType(_bytes.Clone(), Byte())
        End Function

        ' A copy whose drawable elements have their style (keys Fill, Stroke) set by styleUpdater.
        Public Function Clone(styleUpdater As Action(Of SvgElement, Hashtable)) As SvgImage
            Dim doc As Xml.Linq.XDocument = SvgPainter.Load(_bytes)
            If doc Is Nothing Then Return New SvgImage(_bytes)
            For Each el In doc.Descendants().ToList()
                If Not SvgPainter.IsShape(el.Name.LocalName) Then Continue For
                Dim h As New Hashtable(StringComparer.OrdinalIgnoreCase)
                h("Fill") = CStr(el.Attribute("fill"))
                h("Stroke") = CStr(el.Attribute("stroke"))
                styleUpdater(New SvgElement(el), h)
                For Each key In New String() {"Fill", "Stroke"}
                    If h(key) IsNot Nothing Then
                        el.SetAttributeValue(key.ToLowerInvariant(), h(key).ToString())
                        el.SetAttributeValue("class", Nothing)
                    End If
                Next
            Next
            Dim ms As New MemoryStream
            doc.Save(ms)
            Return New SvgImage(ms.ToArray())
        End Function

        ' The image drawn at the given size; blank where the SVG cannot be read.
        Public Function Render(size As Size) As Bitmap
            Return SvgPainter.Render(_bytes, Math.Max(1, size.Width), Math.Max(1, size.Height))
        End Function
    End Class
End Namespace

Namespace DevExpress.Utils
    Public Enum SvgImageColorizationMode
        None = 0
        Full = 1
    End Enum

    Public Enum SharedImageCollectionImageSizeMode
        UseCollectionImageSize = 0
        UseImageSize = 1
    End Enum

    ' The images of an ImageCollection, stored by ImageCollection.ImageStream as a horizontal PNG strip.
    <TypeConverter(GetType(ImageCollectionStreamerConverter))>
    Public Class ImageCollectionStreamer
        Public Sub New(bytes As Byte())
            Me.Bytes = bytes
        End Sub

        Public ReadOnly Property Bytes As Byte()

        Friend Function GetImages(tile As Size) As List(Of Image)
            Dim list As New List(Of Image)
            If Bytes Is Nothing OrElse Bytes.Length = 0 Then Return list
            Try
                Using strip As New Bitmap(New MemoryStream(Bytes))
                    Dim w As Integer = If(tile.Width > 0, tile.Width, strip.Height)
                    Dim h As Integer = If(tile.Height > 0, tile.Height, strip.Height)
                    For x As Integer = 0 To strip.Width - w Step w
                        list.Add(strip.Clone(New Rectangle(x, 0, w, Math.Min(h, strip.Height)), strip.PixelFormat))
                    Next
                End Using
            Catch ex As ArgumentException
            End Try
            Return list
        End Function
    End Class

    Public Class ImageCollectionStreamerConverter
        Inherits TypeConverter

        Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
            Return sourceType Is GetType(Byte()) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function

        Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object
            If TypeOf value Is Byte() Then Return New ImageCollectionStreamer(CType(value, Byte()))
            Return MyBase.ConvertFrom(context, culture, value)
        End Function
    End Class

    Public Class ImageCollectionImages
        Inherits List(Of Image)

        Private ReadOnly _keys As New Dictionary(Of Integer, String)

        Public Sub SetKeyName(index As Integer, name As String)
            _keys(index) = name
        End Sub

        Default Public Overloads ReadOnly Property Item(key As String) As Image
            Get
                For Each kv In _keys
                    If kv.Value = key AndAlso kv.Key < Count Then Return Me(kv.Key)
                Next
                Return Nothing
            End Get
        End Property

        Friend Sub InsertAt(index As Integer, img As Image)
            While Count < index
                Add(New Bitmap(1, 1))
            End While
            If index < Count Then Me(index) = img Else Add(img)
        End Sub
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Images As New ImageCollectionImages
        Public Property ImageSize As Size = New Size(16, 16)

        Public Property ImageStream As ImageCollectionStreamer
            Get
                Return _stream
            End Get
            Set(value As ImageCollectionStreamer)
                _stream = value
                Images.Clear()
                If value IsNot Nothing Then Images.AddRange(value.GetImages(ImageSize))
            End Set
        End Property
        Private _stream As ImageCollectionStreamer

        Public Sub InsertGalleryImage(name As String, resourceName As String, image As Image, index As Integer)
            Images.InsertAt(index, If(image, New Bitmap(ImageSize.Width, ImageSize.Height)))
            Images.SetKeyName(index, name)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SvgImageCollection
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _names As New List(Of String)
        Private ReadOnly _images As New List(Of Svg.SvgImage)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ImageColorizationMode As SvgImageColorizationMode
        Public Property ImageSize As New Size(16, 16)

        Public ReadOnly Property Count As Integer
            Get
                Return _images.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Svg.SvgImage
            Get
                Return _images(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Svg.SvgImage
            Get
                Dim i As Integer = _names.IndexOf(name)
                Return If(i < 0, Nothing, _images(i))
            End Get
        End Property

        Public Sub Add(image As Svg.SvgImage)
            Add("", image)
        End Sub

        ' The designer form names a built-in art path ("image://...") or a resource image.
        Public Sub Add(name As String, image As Svg.SvgImage)
            _names.Add(name)
            _images.Add(image)
        End Sub

        Public Sub Add(name As String, imageUri As String)
            Add(name, DevExpress.Images.ImageResourceCache.GetSvg(imageUri))
        End Sub

        Public Sub RemoveAt(index As Integer)
            _names.RemoveAt(index)
            _images.RemoveAt(index)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.Images
    ' The suite's built-in art is not here: each named picture is a blank placeholder of the size its name gives.
    Public Class ImageResourceCache
        Public Shared ReadOnly Property [Default] As New ImageResourceCache

        Public Function GetImage(path As String) As Image
            Dim m = Text.RegularExpressions.Regex.Match(If(path, ""), "_(\d+)x(\d+)")
            Dim w As Integer = If(m.Success, CInt(m.Groups(1).Value), 16)
            Dim h As Integer = If(m.Success, CInt(m.Groups(2).Value), 16)
            Return New Bitmap(w, h)
        End Function

        ''' <summary>
        ''' Every URI gives the same empty 32 by 32 SVG here, whatever it names, unlike DevExpress,
        ''' which loads the named picture from its built-in image gallery. Entries that
        ''' SvgImageCollection adds by URI therefore draw blank.
        ''' </summary>
        Friend Shared Function GetSvg(uri As String) As Utils.Svg.SvgImage
            Return New Utils.Svg.SvgImage(Text.Encoding.UTF8.GetBytes("<svg xmlns=""http://www.w3.org/2000/svg"" viewBox=""0 0 32 32""/>"))
        End Function
    End Class
End Namespace

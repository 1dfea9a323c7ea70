Imports LORSAZO.Model.Common
Imports DevExpress.Utils
Imports LORSAZO.WCFReference

Public Module ImageCollectionMdl

    Private SVGImages As SvgImageCollection

    ''' <summary>
    ''' Built once on the first call and shared afterwards. If filling fails it is cleared again,
    ''' so the next call tries the fetch anew.
    ''' </summary>
    Public Function GetSVGImageCollection() As SvgImageCollection
        If IsNothing(SVGImages) Then
            SVGImages = New SvgImageCollection
            Try
                FillSVGImageCollection()
            Catch
                SVGImages = Nothing
                Throw
            End Try
        End If

        Return SVGImages
    End Function
    Private Sub FillSVGImageCollection()
        Dim Images As List(Of IImage)

        ' Load Images List
        Using client As New WCFServiceProvider
            Images = client.channel.ImageList(True)
        End Using

        For Each Image As IImage In Images
            SVGImages.Add(DrawingHelper.Byte2SVG(Image.SVGImage))
        Next
    End Sub

End Module

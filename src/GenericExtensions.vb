Imports System.Text.RegularExpressions

Module GenericExtensions
    ''' <summary>
    ''' Copy properties from one object to another
    ''' </summary>
    ''' <param name="src">Source Object</param>
    ''' <param name="dest">Target Object</param>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub CopyPropertiesTo(ByVal src As Object, ByVal dest As Object)
        'exit if the target object is nothing
        If dest Is Nothing Then Exit Sub

        'get their types
        Dim SrcType As Type = src.[GetType]()
        Dim DestType As Type = dest.[GetType]()
        'loop through properties of source object
        For Each SourceProperty As Reflection.PropertyInfo In SrcType.GetProperties(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.GetProperty)
            'let's check if target object has this property too
            Dim DestProperty As Reflection.PropertyInfo = DestType.GetProperty(SourceProperty.Name, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.SetField)

            'If not nothing and of the same type, the properties match
            If Not DestProperty Is Nothing _
               AndAlso DestProperty.CanWrite _
               AndAlso DestProperty.PropertyType Is SourceProperty.PropertyType Then

                'copy the value
                DestProperty.SetValue(dest, SourceProperty.GetValue(src, Nothing), Reflection.BindingFlags.Default, Nothing, Nothing, Nothing)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Inserts spaces at case changes: "firstName" gives "first Name", "CustomerID" gives "Customer
    ''' ID", "XMLFile" gives "XML File".
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Function SplitString(ByVal str As String) As String

        Return Regex.Replace(str, "([a-z](?=[A-Z])|[A-Z](?=[A-Z][a-z]))", "$1 ")
    End Function

End Module

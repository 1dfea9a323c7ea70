''' <summary>
''' Reads and writes strings with VB's GetSetting and SaveSetting under the application name LORSAZO
''' and the section Reg; an empty stored value returns the default.
''' </summary>
Public Class Reg
    Const PName As String = "LORSAZO"

    Public Shared Function [Get](ByVal Key As String, Optional ByVal [Default] As String = "") As String
        Dim RegValue As String = GetSetting(PName, "Reg", Key, [Default])
        If RegValue = "" Then Return [Default]
        Return RegValue
    End Function
    Public Shared Sub [Set](ByVal Key As String, ByVal Setting As String)
        SaveSetting(PName, "Reg", Key, Setting)
    End Sub
End Class

Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Gives the DevExpress controls their texts from the program's resources of the current language.
''' </summary>
Public Class SLocalizer
    Inherits Localizer

    Public Overrides Function GetLocalizedString(ByVal id As StringId) As String
        Dim key As String = "DX_" & id.ToString()
        If Res IsNot Nothing AndAlso Res.Resources IsNot Nothing Then
            Dim r = Res.Resources.Find(Function(x) x.ResKey = key)
            If r IsNot Nothing Then Return r.ResValue
        End If
        Return MyBase.GetLocalizedString(id)
    End Function
End Class

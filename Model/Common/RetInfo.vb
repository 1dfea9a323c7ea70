Namespace Model.Common
    ''' <summary>
    ''' This type is carried inside User.RetInfo, and only its DataMember properties are serialized.
    ''' </summary>
    <DataContract>
    Public Class RetInfo
        <DataMember> Public Property IsSuccessfull As Boolean
        <DataMember> Public Property RetNo As Integer
        <DataMember> Public Property RetMessage As String
    End Class
End Namespace

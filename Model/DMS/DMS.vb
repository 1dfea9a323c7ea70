Namespace Model.DMS

    ''' <summary>
    ''' Pairs a document type's id with its name. Document.DocTypeId and Document.DocTypeName carry
    ''' the same pair on each document.
    ''' </summary>
    <DataContract>
    Public Class DocType
        <DataMember> Public Property ModuleId As Integer
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property RefName As String
        <DataMember> Public Property TypeId As Integer
        <DataMember> Public Property TypeName As String
    End Class

    <DataContract>
    Public Class DMSIntgConfig
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property TableName As String
    End Class

    ''' <summary>
    ''' The class has no members, so it serializes as an empty element and carries no data.
    ''' </summary>
    <DataContract>
    Public Class DMSMetaData
    End Class

    <DataContract>
    Public Class Document
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property DMSFileId As Integer
        ''' <summary>
        ''' The file bytes travel in the same serialized message as the metadata, so a large file
        ''' makes the whole Document large. FileSize is a separate Integer, and nothing here keeps
        ''' it equal to the array length.
        ''' </summary>
        <DataMember> Public Property DocBLOB As Byte()
        <DataMember> Public Property DocId As Integer
        <DataMember> Public Property DocName As String
        <DataMember> Public Property DocNo As String
        <DataMember> Public Property DocTypeId As Integer
        <DataMember> Public Property DocTypeName As String
        <DataMember> Public Property EntityName As String
        <DataMember> Public Property EntityNo As Integer
        ''' <summary>
        ''' ExpiryDate and IssueDate are nullable, so a missing date is Nothing. CreatedOn is a
        ''' plain Date and reads as Date.MinValue when it is not set.
        ''' </summary>
        <DataMember> Public Property ExpiryDate As Date?
        <DataMember> Public Property FileExt As String
        <DataMember> Public Property FileName As String
        <DataMember> Public Property FileSize As Integer
        <DataMember> Public Property FolderId As Integer
        <DataMember> Public Property HasDoc As Boolean
        <DataMember> Public Property HasError As Boolean
        <DataMember> Public Property IsChanged As Boolean
        <DataMember> Public Property IssueDate As Date?
        <DataMember> Public Property Note As String
        <DataMember> Public Property RecordInfo As Common.RecordInfo
        <DataMember> Public Property RefId As Integer
        <DataMember> Public Property RefName As String
        <DataMember> Public Property Tags As String
        <DataMember> Public Property CreatedOn As Date
    End Class

End Namespace

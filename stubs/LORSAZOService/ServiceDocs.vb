' Part of the replacement for the LORSAZO application server: the documents (DMS) attached to records. A document's
' file is kept in its stored record (DocBLOB); lists carry the documents without their files.
Imports System.ServiceModel

Partial Public Class Service

    Private Shared Function WithoutFile(d As DMS.Document) As DMS.Document
        d.HasDoc = d.DocBLOB IsNot Nothing AndAlso d.DocBLOB.Length > 0
        d.DocBLOB = Nothing
        Return d
    End Function

    ''' <summary>The company's documents of RefName attached to the records RefIds (comma-separated; none: all), of one type (-1: any).</summary>
    Public Function DocumentListBulkDownload(CompanyId As Integer, UserId As Integer, RefName As String, RefIds As String, DocTypeId As Integer) As List(Of DMS.Document) Implements ISCOBALService.DocumentListBulkDownload
        Dim ids As New HashSet(Of Integer)(If(RefIds, "").Split(","c).Where(Function(x) IsNumeric(x)).Select(Function(x) CInt(x)))
        Return Store.List(Of DMS.Document)(Function(d) (CompanyId <= 0 OrElse d.CompanyId = CompanyId) AndAlso (String.IsNullOrEmpty(RefName) OrElse d.RefName = RefName) AndAlso
                                               (ids.Count = 0 OrElse ids.Contains(d.RefId)) AndAlso (DocTypeId <= 0 OrElse d.DocTypeId = DocTypeId)).Select(AddressOf WithoutFile).ToList()
    End Function

    Public Function DocumentFile(DocId As Integer, CompanyId As Integer, RefName As String, DMSId As Integer, RepPath As String, DMSFileId As String) As Byte() Implements ISCOBALService.DocumentFile
        Dim d = Store.List(Of DMS.Document)(Function(x) x.DocId = DocId).FirstOrDefault()
        If d Is Nothing OrElse d.DocBLOB Is Nothing OrElse d.DocBLOB.Length = 0 Then Throw New FaultException("The document's file is missing.")
        Return d.DocBLOB
    End Function

    ''' <summary>The company's documents whose stored file is missing.</summary>
    Public Function DocumentListCheckFileExists(CompanyId As Integer) As List(Of DMS.Document) Implements ISCOBALService.DocumentListCheckFileExists
        Return Store.List(Of DMS.Document)(Function(d) (CompanyId <= 0 OrElse d.CompanyId = CompanyId) AndAlso (d.DocBLOB Is Nothing OrElse d.DocBLOB.Length = 0)).Select(AddressOf WithoutFile).ToList()
    End Function

    ''' <summary>Stores the documents, with their files, on the record RefName/RefId of the company. Returns ResultStr with the new ids added.</summary>
    Public Function DocumentSaveList(TreeList As List(Of DMS.Document), RepositoryPath As String, DMSId As Integer, CompanyId As Integer, RefName As String, RefId As Integer, ResultStr As String, Tags As List(Of DMS.DMSMetaData), UserId As Integer) As String Implements ISCOBALService.DocumentSaveList
        Dim ids As New List(Of String)
        If Not String.IsNullOrEmpty(ResultStr) Then ids.Add(ResultStr)
        For Each d In If(TreeList, New List(Of DMS.Document))
            If CompanyId > 0 Then d.CompanyId = CompanyId
            If Not String.IsNullOrEmpty(RefName) Then d.RefName = RefName
            If RefId > 0 Then d.RefId = RefId
            Dim id = d.DocId
            ' A stored document sent without a file keeps the file it has.
            If d.DocBLOB Is Nothing AndAlso id > 0 Then d.DocBLOB = Store.List(Of DMS.Document)(Function(x) x.DocId = id).Select(Function(x) x.DocBLOB).FirstOrDefault()
            If d.FileSize = 0 AndAlso d.DocBLOB IsNot Nothing Then d.FileSize = d.DocBLOB.Length
            If d.CreatedOn = Date.MinValue Then d.CreatedOn = Now
            d.IsChanged = False
            ids.Add(CStr(SaveRecord(d, UserId)))
        Next
        Return String.Join(",", ids)
    End Function

    ''' <summary>
    ''' The record a bulk-uploaded file belongs to, by its name: the employee whose number is DocName, for a document
    ''' type of employees (RefName hrEmployee, or none). Nothing when no such record exists.
    ''' </summary>
    Public Function DocumentValidate(DocTypeId As Integer, DocName As String) As DMS.Document Implements ISCOBALService.DocumentValidate
        Dim dt = Store.List(Of DMS.DocType)(Function(x) x.TypeId = DocTypeId).FirstOrDefault()
        If dt IsNot Nothing AndAlso Not String.IsNullOrEmpty(dt.RefName) AndAlso dt.RefName <> "hrEmployee" Then Return Nothing
        Dim emp = Store.Records(GetType(HR.Employee)).FirstOrDefault(Function(s) Not s.Deleted AndAlso String.Equals(If(CType(s.Rec, HR.Employee).EmployeeNo, "").Trim(), If(DocName, "").Trim(), StringComparison.OrdinalIgnoreCase))
        If emp Is Nothing OrElse String.IsNullOrWhiteSpace(DocName) Then Return Nothing
        Dim e = CType(emp.Rec, HR.Employee)
        Return New DMS.Document With {.DocName = DocName, .DocTypeId = DocTypeId, .RefName = "hrEmployee", .RefId = CInt(emp.Key), .EntityName = e.EmployeeName, .EntityNo = CInt(Val(e.EmployeeNo))}
    End Function

End Class

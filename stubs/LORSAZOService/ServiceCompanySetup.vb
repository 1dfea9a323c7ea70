' Part of the replacement for the LORSAZO application server (the real one can't be had here): setting up a company
' from another one's records, and the company licences expiry report.
Imports System.ServiceModel

Partial Public Class Service

    ''' <summary>Stores a company under the name of its corporate profile, which the lists and the company choices show.</summary>
    Public Function CompanyeSave(Obj As Common.Company, UserId As Integer) As Integer Implements ISCOBALService.CompanyeSave
        If Obj.CorporatProfile IsNot Nothing AndAlso Not String.IsNullOrEmpty(Obj.CorporatProfile.CorporateName) Then Obj.CompanyName = Obj.CorporatProfile.CorporateName
        Return XSave("CompanyeSave", Obj, UserId)
    End Function

    ''' <summary>
    ''' The entities a company's records can be copied by: the record classes that a Save operation stores and that carry
    ''' a CompanyId of their own (not as their key), in a fixed order; an entity's code is its place in that order.
    ''' </summary>
    Private Shared Function CloneEntities() As List(Of Type)
        Return GetType(ISCOBALService).GetMethods().Where(Function(m) m.Name.EndsWith("Save")).
            SelectMany(Function(m) m.GetParameters()).Select(Function(p) ElementType(p.ParameterType)).
            Where(Function(t) t IsNot Nothing AndAlso Prop(t, "CompanyId") IsNot Nothing AndAlso Store.KeyMember(t) IsNot Nothing AndAlso Store.KeyMember(t).Name <> "CompanyId").
            Distinct().OrderBy(Function(t) t.FullName).ToList()
    End Function

    Private Shared Function CompanyRecords(t As Type, CompanyId As Integer) As List(Of Store.Stored)
        Return Store.Records(t).Where(Function(s) Not s.Deleted AndAlso SameValue(GetMember(s.Rec, "CompanyId"), CompanyId)).ToList()
    End Function

    ''' <summary>Each entity, by module; one can be copied into the company only while the company has none of its records.</summary>
    Public Function CompanyCloneList(ToCompanyId As Integer) As List(Of Common.CompanyClone) Implements ISCOBALService.CompanyCloneList
        Return CloneEntities().Select(Function(t, i) New Common.CompanyClone With {.EntityCode = CStr(i + 1), .EntityName = t.Name,
            .ModuleName = t.Namespace.Split("."c).Last(), .IsAllowed = CompanyRecords(t, ToCompanyId).Count = 0}).ToList()
    End Function

    ''' <summary>Copies the records of the chosen entities (codes joined with commas) from the company QValue into ToCompanyId.</summary>
    Public Sub CompanyClone(QValue As Integer, ToCompanyId As Integer, Ids As String) Implements ISCOBALService.CompanyClone
        If QValue <= 0 OrElse ToCompanyId <= 0 Then Throw New FaultException("Choose the company to copy from, and save the new company first.")
        If QValue = ToCompanyId Then Throw New FaultException("A company can't be copied into itself.")
        Dim entities = CloneEntities()
        Dim userId = CallerUserId()
        For Each code In If(Ids, "").Split(","c).Where(Function(x) x.Trim() <> "")
            Dim i As Integer = CInt(code) - 1
            If i < 0 OrElse i >= entities.Count Then Throw New FaultException("No entity " & code)
            Dim t = entities(i)
            If CompanyRecords(t, ToCompanyId).Count > 0 Then Continue For
            Dim key = Store.KeyMember(t)
            For Each s In CompanyRecords(t, QValue)
                Dim rec = Store.FromXml(t, Store.ToXml(s.Rec))
                key.SetValue(rec, Convert.ChangeType(0, key.PropertyType))
                SetMember(rec, "CompanyId", ToCompanyId)
                SaveRecord(rec, userId)
            Next
        Next
    End Sub

    ''' <summary>The stored numbering of each document type, and a new row (from 1) for each document type that has none yet.</summary>
    Public Function DocNumList(CompanyId As Integer) As ComponentModel.BindingList(Of Common.DocNum) Implements ISCOBALService.DocNumList
        Dim res As New ComponentModel.BindingList(Of Common.DocNum)(Store.List(Of Common.DocNum)())
        For Each v In LookupValues(CInt(Common.LookupTypeEnum.DocNumType), False).Where(Function(x) Not res.Any(Function(d) d.DocNumTypeId = x.LookupId))
            res.Add(New Common.DocNum With {.DocNumTypeId = v.LookupId, .ModuleId = v.ParentId, .NextNumber = 1})
        Next
        Return res
    End Function

    Public Function DocNumRow(Id As Integer) As Common.DocNum Implements ISCOBALService.DocNumRow
        Return XRow(Of Common.DocNum)("DocNumRow", Id)
    End Function

    ''' <summary>Stores one document numbering (from DocNumFrm); returns its id.</summary>
    Public Function DocNumSaveRow(Obj As Common.DocNum, UserId As Integer) As Integer Implements ISCOBALService.DocNumSaveRow
        Return XSave("DocNumSaveRow", Obj, UserId)
    End Function

    ''' <summary>The company's licences that expire in the period, of the document type when one is given.</summary>
    Public Function CompanyLicenseReport(CompanyId As Integer, FromDate As Date, ToDate As Date, Doctype As Integer) As List(Of HR.CompanyLicense) Implements ISCOBALService.CompanyLicenseReport
        Return Store.List(Of HR.CompanyLicense)(Function(x) x.CompanyId = CompanyId AndAlso x.ExpiryDate.Date >= FromDate.Date AndAlso x.ExpiryDate.Date <= ToDate.Date AndAlso (Doctype <= 0 OrElse x.DocTypeId = Doctype)).
            OrderBy(Function(x) x.ExpiryDate).ToList()
    End Function

End Class

' Part of the replacement for the LORSAZO application server (the real one can't be had here): setting up a company
' from another one's records, and the company licences expiry report.
Imports System.ServiceModel

Partial Public Class Service

    ''' <summary>
    ''' Stores a company under the name of its corporate profile, which the lists and the company choices show; a new one
    ''' gets its public GUID, and the user who saves it may work in it (Change Company offers it).
    ''' </summary>
    Public Function CompanyeSave(Obj As Common.Company, UserId As Integer) As Integer Implements ISCOBALService.CompanyeSave
        If Obj.CorporatProfile IsNot Nothing AndAlso Not String.IsNullOrEmpty(Obj.CorporatProfile.CorporateName) Then Obj.CompanyName = Obj.CorporatProfile.CorporateName
        If String.IsNullOrEmpty(Obj.PublicGUID) Then Obj.PublicGUID = Guid.NewGuid().ToString()
        Dim id = CInt(XSave("CompanyeSave", Obj, UserId))
        If Not Store.List(Of UserCompany)(Function(x) x.UserId = UserId AndAlso x.CompanyId = id).Any() Then Store.Save(New UserCompany With {.UserId = UserId, .CompanyId = id})
        Return id
    End Function

    ''' <summary>
    ''' The entities a company's records can be copied by: the record classes that a Save operation stores, and the chart
    ''' of accounts (seeded), that carry a CompanyId of their own (not as their key), in a fixed order.
    ''' </summary>
    Private Shared Function CloneEntities() As List(Of Type)
        Return GetType(ISCOBALService).GetMethods().Where(Function(m) m.Name.EndsWith("Save")).
            SelectMany(Function(m) m.GetParameters()).Select(Function(p) ElementType(p.ParameterType)).Concat({GetType(Finance.Account)}).
            Where(Function(t) t IsNot Nothing AndAlso Prop(t, "CompanyId") IsNot Nothing AndAlso Store.KeyMember(t) IsNot Nothing AndAlso Store.KeyMember(t).Name <> "CompanyId").
            Distinct().OrderBy(Function(t) t.FullName).ToList()
    End Function

    ''' <summary>An entity's code: its module's prefix and its class name ("fnAccount", "coArea").</summary>
    Private Shared Function EntityCode(t As Type) As String
        Dim prefixes As New Dictionary(Of String, String) From {{"Common", "co"}, {"Finance", "fn"}, {"HR", "hr"}, {"Inventory", "in"}, {"CRM", "cr"}, {"POS", "ps"}, {"DMS", "dm"}, {"Utility", "ut"}, {"Workflow", "wf"}}
        Dim m = t.Namespace.Split("."c).Last()
        Return If(prefixes.ContainsKey(m), prefixes(m), m) & t.Name
    End Function

    Private Shared Function CompanyRecords(t As Type, CompanyId As Integer) As List(Of Store.Stored)
        Return Store.Records(t).Where(Function(s) Not s.Deleted AndAlso SameValue(GetMember(s.Rec, "CompanyId"), CompanyId)).ToList()
    End Function

    ''' <summary>Each entity, by module; one can be copied into the company only while the company has none of its records.</summary>
    Public Function CompanyCloneList(ToCompanyId As Integer) As List(Of Common.CompanyClone) Implements ISCOBALService.CompanyCloneList
        Return CloneEntities().Select(Function(t) New Common.CompanyClone With {.EntityCode = EntityCode(t), .EntityName = t.Name,
            .ModuleName = t.Namespace.Split("."c).Last(), .IsAllowed = CompanyRecords(t, ToCompanyId).Count = 0}).ToList()
    End Function

    ''' <summary>Copies the records of the chosen entities (codes joined with commas) from the company QValue into ToCompanyId.</summary>
    Public Sub CompanyClone(QValue As Integer, ToCompanyId As Integer, Ids As String) Implements ISCOBALService.CompanyClone
        If QValue <= 0 OrElse ToCompanyId <= 0 Then Throw New FaultException("Choose the company to copy from, and save the new company first.")
        If QValue = ToCompanyId Then Throw New FaultException("A company can't be copied into itself.")
        Dim entities = CloneEntities()
        Dim userId = CallerUserId()
        For Each code In If(Ids, "").Split(","c).Where(Function(x) x.Trim() <> "")
            Dim t = entities.FirstOrDefault(Function(x) EntityCode(x) = code.Trim())
            If t Is Nothing Then Throw New FaultException("No entity " & code)
            If CompanyRecords(t, ToCompanyId).Count > 0 Then Continue For
            Dim key = Store.KeyMember(t)
            Dim copies As New Dictionary(Of Long, Object)
            For Each s In CompanyRecords(t, QValue)
                Dim rec = Store.FromXml(t, Store.ToXml(s.Rec))
                key.SetValue(rec, Convert.ChangeType(0, key.PropertyType))
                SetMember(rec, "CompanyId", ToCompanyId)
                SaveRecord(rec, userId)
                copies(s.Key) = rec
            Next
            ' A copy whose parent was copied too goes under that parent's copy (an account under its header).
            Dim parent = Prop(t, "ParentId")
            For Each rec In copies.Values.Where(Function(r) parent IsNot Nothing AndAlso copies.ContainsKey(Convert.ToInt64(parent.GetValue(r))))
                SetMember(rec, "ParentId", key.GetValue(copies(Convert.ToInt64(parent.GetValue(rec)))))
                SaveRecord(rec, userId)
            Next
        Next
    End Sub

    ''' <summary>
    ''' The stored numbering of each document type, and a new row (from 1) for each document type that has none yet; each
    ''' with its preview (prefix, next number padded to its digits, suffix).
    ''' </summary>
    Public Function DocNumList(CompanyId As Integer) As ComponentModel.BindingList(Of Common.DocNum) Implements ISCOBALService.DocNumList
        Dim res As New ComponentModel.BindingList(Of Common.DocNum)(Store.List(Of Common.DocNum)())
        For Each v In LookupValues(CInt(Common.LookupTypeEnum.DocNumType), False).Where(Function(x) Not res.Any(Function(d) d.DocNumTypeId = x.LookupId))
            res.Add(New Common.DocNum With {.DocNumTypeId = v.LookupId, .ModuleId = v.ParentId, .NextNumber = 1})
        Next
        For Each d In res
            d.Preview = String.Format("{0}{1}{2}", d.Prefix, d.NextNumber.ToString("D" & d.Digits), d.Suffix)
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

    ''' <summary>
    ''' The company's licences that expire in the period: a row for each document filed under the licence (hrCompanyLicense),
    ''' with the document's type and number, or the licence alone when it has none; of the document type when one is given.
    ''' </summary>
    Public Function CompanyLicenseReport(CompanyId As Integer, FromDate As Date, ToDate As Date, Doctype As Integer) As List(Of HR.CompanyLicense) Implements ISCOBALService.CompanyLicenseReport
        Dim docs = Store.List(Of DMS.Document)(Function(d) d.RefName = "hrCompanyLicense")
        Dim rows As New List(Of HR.CompanyLicense)
        For Each l In Store.List(Of HR.CompanyLicense)(Function(x) x.CompanyId = CompanyId AndAlso x.ExpiryDate.Date >= FromDate.Date AndAlso x.ExpiryDate.Date <= ToDate.Date).OrderBy(Function(x) x.ExpiryDate)
            Dim own = docs.Where(Function(d) d.RefId = l.LicenseId).ToList()
            If own.Count = 0 Then rows.Add(l)
            For Each d In own
                Dim row = CType(Store.FromXml(GetType(HR.CompanyLicense), Store.ToXml(l)), HR.CompanyLicense)
                row.DocTypeId = d.DocTypeId
                row.DocNo = d.DocNo
                rows.Add(row)
            Next
        Next
        Return rows.Where(Function(x) Doctype <= 0 OrElse x.DocTypeId = Doctype).ToList()
    End Function

End Class

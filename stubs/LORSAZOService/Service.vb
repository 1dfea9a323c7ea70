' Part of the replacement for the LORSAZO application server (the real one can't be had here): the service and
' the shared helpers that every operation calls (ServiceOps.vb holds the one-line operations).
Imports System.Collections.Concurrent
Imports System.Globalization
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Linq

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple, IncludeExceptionDetailInFaults:=True)>
Partial Public Class Service
    Implements ISCOBALService

#Region "Types and members"

    Private Shared ReadOnly ModelAssembly As Assembly = GetType(ISCOBALService).Assembly
    Private Shared ReadOnly _EntityTypes As New ConcurrentDictionary(Of String, Type)

    ''' <summary>A record class by name: "Common.User" in the Model, or the server's own class by its plain name.</summary>
    Public Shared Function RecordType(Name As String) As Type
        Dim t = If(ModelAssembly.GetType("LORSAZO.Model." & Name), GetType(Service).Assembly.GetType("LORSAZOService." & Name))
        If t Is Nothing Then Throw New ArgumentException("No record class " & Name)
        Return t
    End Function

    Private Shared Function Prop(t As Type, Name As String) As PropertyInfo
        Return t.GetProperty(Name, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
    End Function

    Public Shared Function GetMember(rec As Object, Name As String) As Object
        Dim p = Prop(rec.GetType(), Name)
        Return If(p Is Nothing, Nothing, p.GetValue(rec))
    End Function

    ''' <summary>Sets a member from a value of any type (text from seed.xml, or an argument); a member the class lacks is left.</summary>
    Public Shared Sub SetMember(rec As Object, Name As String, Value As Object)
        Dim p = Prop(rec.GetType(), Name)
        If p Is Nothing OrElse Not p.CanWrite OrElse Value Is Nothing Then Return
        Dim pt = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
        If pt.IsInstanceOfType(Value) Then
            p.SetValue(rec, Value)
        ElseIf pt.IsEnum Then
            p.SetValue(rec, If(TypeOf Value Is String, [Enum].Parse(pt, CStr(Value)), [Enum].ToObject(pt, Value)))
        ElseIf pt Is GetType(Byte()) Then
            p.SetValue(rec, Convert.FromBase64String(CStr(Value)))
        ElseIf TypeOf Value Is IConvertible Then
            p.SetValue(rec, Convert.ChangeType(Value, pt, CultureInfo.InvariantCulture))
        End If
    End Sub

    ''' <summary>A new T with the members of src that T has under the same names.</summary>
    Private Shared Function Copy(Of T As New)(src As Object) As T
        Dim res As New T
        For Each p In Store.ScalarMembers(src.GetType())
            SetMember(res, p.Name, p.GetValue(src))
        Next
        Return res
    End Function

    Private Shared Function IsRecordClass(t As Type) As Boolean
        Return t.IsClass AndAlso t.IsDefined(GetType(DataContractAttribute), False)
    End Function

    Private Shared Function Operation(Op As String) As MethodInfo
        Return GetType(ISCOBALService).GetMethod(Op)
    End Function

    ''' <summary>The element type of a List(Of T) or BindingList(Of T), the class itself for a record class, else Nothing.</summary>
    Private Shared Function ElementType(t As Type) As Type
        If t.IsByRef Then t = t.GetElementType()
        If t.IsGenericType AndAlso t.GetGenericArguments().Length = 1 Then Return t.GetGenericArguments()(0)
        If t IsNot GetType(ObjectList) AndAlso IsRecordClass(t) Then Return t
        Return Nothing
    End Function

    ''' <summary>Entities kept as the records of another class: a fiscal year is its periods, an FA transaction its voucher.</summary>
    Private Shared ReadOnly EntityClasses As New Dictionary(Of String, Type) From {{"FiscalYear", GetType(Finance.FiscalPeriod)}, {"FATrans", GetType(Finance.Voucher)}}

    ''' <summary>
    ''' The record class that an operation works on: its result's (List(Of T), T), else the class of the entity that
    ''' its name starts with (EntityClasses, XRow's result, XSave's record, or the Model class of that name).
    ''' </summary>
    Private Shared Function EntityType(Op As String) As Type
        Return _EntityTypes.GetOrAdd(Op, Function(o)
                                             Dim t = ElementType(Operation(o).ReturnType)
                                             If t IsNot Nothing AndAlso t IsNot GetType(Common.Lookup) Then Return t
                                             Dim i = o.LastIndexOf("List")
                                             Dim entity = If(i > 0, o.Substring(0, i), o)
                                             If EntityClasses.ContainsKey(entity) Then Return EntityClasses(entity)
                                             Dim row = Operation(entity & "Row")
                                             If row IsNot Nothing AndAlso ElementType(row.ReturnType) IsNot Nothing Then Return ElementType(row.ReturnType)
                                             Dim save = Operation(entity & "Save")
                                             If save IsNot Nothing Then
                                                 Dim p = save.GetParameters().FirstOrDefault(Function(x) ElementType(x.ParameterType) IsNot Nothing)
                                                 If p IsNot Nothing Then Return ElementType(p.ParameterType)
                                             End If
                                             Return ModelAssembly.GetTypes().FirstOrDefault(Function(x) x.Name = entity AndAlso IsRecordClass(x))
                                         End Function)
    End Function

    ''' <summary>The operation's arguments by parameter name.</summary>
    Private Shared Function Args(Op As String, Values() As Object) As Dictionary(Of String, Object)
        Dim res As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim ps = Operation(Op).GetParameters()
        For i As Integer = 0 To Math.Min(ps.Length, Values.Length) - 1
            res(ps(i).Name) = Values(i)
        Next
        Return res
    End Function

    Private Shared Function NotAvailable(Op As String) As FaultException
        Return New FaultException(Op & " is not available on the replacement server yet")
    End Function

#End Region

#Region "Finding records"

    ''' <summary>The date of a record that a period filters on: its first date member named "...Date", else its first date member.</summary>
    Private Shared Function DateMember(t As Type) As PropertyInfo
        Dim dates = Store.ScalarMembers(t).Where(Function(p) p.PropertyType Is GetType(Date)).ToList()
        Return If(dates.FirstOrDefault(Function(p) p.Name.EndsWith("Date")), dates.FirstOrDefault())
    End Function

    ''' <summary>An argument that asks for a filter: a positive id or number, a non-empty text, a True flag, an enum.</summary>
    Private Shared Function IsSet(v As Object) As Boolean
        If v Is Nothing Then Return False
        If TypeOf v Is String Then Return CStr(v) <> ""
        If TypeOf v Is Boolean Then Return CBool(v)
        If v.GetType().IsEnum Then Return True
        If TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Decimal Then Return CDec(v) > 0
        Return False
    End Function

    Private Shared Function SameValue(a As Object, b As Object) As Boolean
        If a Is Nothing OrElse b Is Nothing Then Return a Is b
        If a.GetType().IsEnum Then a = Convert.ToInt64(a)
        If b.GetType().IsEnum Then b = Convert.ToInt64(b)
        Return String.Equals(Convert.ToString(a, CultureInfo.InvariantCulture), Convert.ToString(b, CultureInfo.InvariantCulture), StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' The stored records of t that the arguments select: not deleted unless WithDeleted; ActiveOnly keeps the active;
    ''' FromDate/ToDate the period; "Id" (or, for a row, the key's or another id the class lacks) the key; every other
    ''' argument that is set and names a member of t, that member's value. Arguments the class has no member for are left.
    ''' </summary>
    Private Shared Function Find(t As Type, a As Dictionary(Of String, Object), ForRow As Boolean) As List(Of Store.Stored)
        Dim withDeleted = ForRow OrElse (a.ContainsKey("WithDeleted") AndAlso CBool(a("WithDeleted")))
        Dim recs = Store.Records(t).Where(Function(s) withDeleted OrElse Not s.Deleted)
        Dim key = Store.KeyMember(t)
        Dim keyDone As Boolean = False
        For Each kv In a
            Dim name = kv.Key, v = kv.Value
            Dim member = Prop(t, name)
            If name.Equals("WithDeleted", StringComparison.OrdinalIgnoreCase) Then Continue For
            If name.Equals("ActiveOnly", StringComparison.OrdinalIgnoreCase) Then
                If CBool(v) AndAlso Prop(t, "IsActive") IsNot Nothing Then recs = recs.Where(Function(s) CBool(GetMember(s.Rec, "IsActive")))
            ElseIf (name.Equals("FromDate", StringComparison.OrdinalIgnoreCase) OrElse name.Equals("ToDate", StringComparison.OrdinalIgnoreCase)) AndAlso member Is Nothing Then
                Dim dm = DateMember(t)
                If dm Is Nothing OrElse Not TypeOf v Is Date OrElse CDate(v) = Date.MinValue Then Continue For
                Dim d = CDate(v).Date
                If name.StartsWith("From", StringComparison.OrdinalIgnoreCase) Then
                    recs = recs.Where(Function(s) CDate(dm.GetValue(s.Rec)) >= d)
                Else
                    recs = recs.Where(Function(s) CDate(dm.GetValue(s.Rec)) < d.AddDays(1))
                End If
            ElseIf Not keyDone AndAlso (name.Equals("Id", StringComparison.OrdinalIgnoreCase) OrElse (key IsNot Nothing AndAlso key.Name.Equals(name, StringComparison.OrdinalIgnoreCase)) OrElse
                                        (ForRow AndAlso member Is Nothing AndAlso name.EndsWith("Id") AndAlso (TypeOf v Is Integer OrElse TypeOf v Is Long))) Then
                keyDone = True
                Dim id = Convert.ToInt64(v)
                recs = recs.Where(Function(s) s.Key = id)
            ElseIf member IsNot Nothing AndAlso IsSet(v) AndAlso Not (v.GetType().IsEnum AndAlso Not member.PropertyType.IsEnum AndAlso member.PropertyType IsNot GetType(Integer)) Then
                recs = recs.Where(Function(s) SameValue(member.GetValue(s.Rec), v))
            End If
        Next
        Return recs.ToList()
    End Function

    ''' <summary>Records as the operation's result type: ObjectList, List(Of T), BindingList(Of T), or the first record.</summary>
    Private Shared Function ToResult(Of R)(Items As IEnumerable(Of Object)) As R
        Dim rt = GetType(R)
        If rt Is GetType(ObjectList) Then Return CType(CObj(New ObjectList(Items)), R)
        If GetType(IList).IsAssignableFrom(rt) Then
            Dim l = CType(Activator.CreateInstance(rt), IList)
            For Each i In Items
                l.Add(i)
            Next
            Return CType(l, R)
        End If
        Return CType(Items.FirstOrDefault(), R)
    End Function

#End Region

#Region "The generic operations"

    ''' <summary>XList: the stored records of the operation's class that its arguments select.</summary>
    Private Shared Function XList(Of R)(Op As String, ParamArray Values() As Object) As R
        Dim t = EntityType(Op)
        ' An entity with no record class has nothing stored, so its list is empty.
        If t Is Nothing Then Return ToResult(Of R)(Enumerable.Empty(Of Object)())
        Return ToResult(Of R)(Find(t, Args(Op, Values), False).Select(Function(s) s.Rec))
    End Function

    ''' <summary>XRow: the stored record that the arguments name (deleted or not), or Nothing.</summary>
    Private Shared Function XRow(Of R)(Op As String, ParamArray Values() As Object) As R
        Return ToResult(Of R)(Find(GetType(R), Args(Op, Values), True).Select(Function(s) s.Rec))
    End Function

    Private Shared Function UserName(UserId As Integer) As String
        Dim u = Store.List(Of Common.User)(Function(x) x.UserId = UserId).FirstOrDefault()
        Return If(u Is Nothing, "", u.Username)
    End Function

    ''' <summary>Stores a record with its RecordInfo (created and modified, by whom and when) filled where the class has it.</summary>
    Private Shared Function SaveRecord(rec As Object, UserId As Integer) As Long
        Dim ri = TryCast(GetMember(rec, "RecordInfo"), Common.RecordInfo)
        If Prop(rec.GetType(), "RecordInfo") Is Nothing OrElse Prop(rec.GetType(), "RecordInfo").PropertyType IsNot GetType(Common.RecordInfo) Then Return Logged(rec, Store.Save(rec), UserId)
        Dim key = Store.KeyMember(rec.GetType())
        Dim id As Long = If(key Is Nothing, 0L, Convert.ToInt64(key.GetValue(rec)))
        Dim old = If(id > 0, Store.Records(rec.GetType()).FirstOrDefault(Function(s) s.Key = id), Nothing)
        Dim oldInfo = If(old Is Nothing, Nothing, TryCast(GetMember(old.Rec, "RecordInfo"), Common.RecordInfo))
        ri = New Common.RecordInfo With {.ModifiedBy = UserName(UserId), .ModifiedAt = Now}
        ri.CreatedBy = If(oldInfo Is Nothing, ri.ModifiedBy, oldInfo.CreatedBy)
        ri.CreatedAt = If(oldInfo Is Nothing, ri.ModifiedAt, oldInfo.CreatedAt)
        SetMember(rec, "RecordInfo", ri)
        id = Store.Save(rec)
        ri.RecordId = CInt(id)
        Return Logged(rec, Store.Save(rec), UserId)
    End Function

    ''' <summary>Writes the change log entry of a record just saved or deleted, its members under Rec as LogFrm reads them; returns id.</summary>
    Private Shared Function Logged(rec As Object, id As Long, UserId As Integer, Optional Deleted As Boolean = False) As Long
        Dim fields = Store.ScalarMembers(rec.GetType()).Select(Function(p) New XElement(p.Name, p.GetValue(rec))).ToList()
        fields.Add(New XElement("RecordDeleted", Deleted))
        Store.Save(New LogEntry With {.TableName = Store.TableName(rec.GetType()), .RecordId = CInt(id), .ModifiedAt = Now, .ModifiedByName = UserName(UserId),
                   .RecordXML = New XElement("Log", New XElement("Rec", fields)).ToString()})
        Return id
    End Function

    ''' <summary>
    ''' XSave: stores the operation's record (a new one, id -1 or 0, gets the next id) and returns its id. The other
    ''' arguments that name a member of the record (ProductId, LookupTypeId...) are set on it first.
    ''' </summary>
    Private Shared Function XSave(Op As String, ParamArray Values() As Object) As Long
        Dim a = Args(Op, Values)
        Dim rec = Values.First(Function(v) v IsNot Nothing AndAlso IsRecordClass(v.GetType()))
        Dim userId As Integer = If(a.ContainsKey("UserId"), CInt(a("UserId")), -1)
        For Each kv In a.Where(Function(x) x.Value IsNot rec AndAlso Not x.Key.Equals("UserId", StringComparison.OrdinalIgnoreCase))
            If TypeOf kv.Value Is IConvertible Then SetMember(rec, kv.Key, kv.Value)
        Next
        Return SaveRecord(rec, userId)
    End Function

    ''' <summary>
    ''' XSaveList: stores each row of the operation's list, with the other arguments that name a member of the row
    ''' set on it (the project, year and month of a sheet...). Rows of a class without a key replace the stored rows
    ''' of the same arguments. Returns the count stored.
    ''' </summary>
    Private Shared Function XSaveList(Op As String, ParamArray Values() As Object) As Integer
        Dim a = Args(Op, Values)
        Dim rows = CType(Values.First(Function(v) TypeOf v Is IList), IList)
        Dim userId As Integer = If(a.ContainsKey("UserId"), CInt(a("UserId")), -1)
        Dim t = ElementType(rows.GetType())
        Dim scope = a.Where(Function(x) Not TypeOf x.Value Is IList AndAlso Not x.Key.Equals("UserId", StringComparison.OrdinalIgnoreCase) AndAlso Prop(t, x.Key) IsNot Nothing).ToList()
        If Store.KeyMember(t) Is Nothing Then
            For Each s In Store.Records(t).Where(Function(r) scope.All(Function(x) SameValue(GetMember(r.Rec, x.Key), x.Value)))
                Store.Delete(t, s.Key)
            Next
        End If
        For Each row In rows
            For Each x In scope
                SetMember(row, x.Key, x.Value)
            Next
            SaveRecord(row, userId)
        Next
        Return rows.Count
    End Function

#End Region

#Region "Delete, restore and exists"

    ''' <summary>
    ''' The class of a ListType: the class of the list operation that ListHelper.GetListData calls for it, else the class
    ''' whose key is PKColumnName, else the Model class of the same name.
    ''' </summary>
    Private Shared Function ListClass(ListType As Common.ListType, PKColumnName As String) As Type
        Dim name = ListType.ToString()
        Dim op = ListOperations.Split(";"c).Select(Function(x) x.Split("="c)).FirstOrDefault(Function(x) x(0) = name)
        Dim t = If(op Is Nothing, Nothing, EntityType(op(1)))
        If t Is Nothing AndAlso Not String.IsNullOrEmpty(PKColumnName) Then
            t = ModelAssembly.GetTypes().FirstOrDefault(Function(x) IsRecordClass(x) AndAlso Store.KeyMember(x) IsNot Nothing AndAlso Store.KeyMember(x).Name.Equals(PKColumnName, StringComparison.OrdinalIgnoreCase) AndAlso x.Name & "Id" = PKColumnName)
            If t Is Nothing Then t = ModelAssembly.GetTypes().FirstOrDefault(Function(x) IsRecordClass(x) AndAlso Store.KeyMember(x) IsNot Nothing AndAlso Store.KeyMember(x).Name.Equals(PKColumnName, StringComparison.OrdinalIgnoreCase))
        End If
        If t Is Nothing Then t = ModelAssembly.GetTypes().FirstOrDefault(Function(x) x.Name = name AndAlso IsRecordClass(x))
        If t Is Nothing Then Throw New FaultException("No stored records for the list " & name)
        Return t
    End Function

    ''' <summary>
    ''' The records of other classes that name this one by its key member (a record "in use"). A member refers to the
    ''' class only when its key is named after the class (AreaId of Area): StatusId of FiscalPeriod names no AppointmentStatus.
    ''' </summary>
    Private Shared Function UsedBy(t As Type, Id As Long) As String
        Dim key = Store.KeyMember(t)
        If key Is Nothing OrElse key.Name <> t.Name & "Id" Then Return ""
        For Each other In ModelAssembly.GetTypes().Where(Function(x) x IsNot t AndAlso IsRecordClass(x) AndAlso Prop(x, key.Name) IsNot Nothing AndAlso Store.KeyMember(x) IsNot Nothing AndAlso Store.KeyMember(x).Name <> key.Name)
            Dim p = Prop(other, key.Name)
            If Store.Records(other).Any(Function(s) Not s.Deleted AndAlso SameValue(p.GetValue(s.Rec), Id)) Then Return other.Name
        Next
        Return ""
    End Function

    Public Function DeleteOrRestoreIsValid(ListType As Common.ListType, RecordId As Integer) As String Implements ISCOBALService.DeleteOrRestoreIsValid
        If ListType = Common.ListType.Lookup Then Return ""
        Dim t = ListClass(ListType, Nothing)
        Dim s = Store.Records(t).FirstOrDefault(Function(r) r.Key = RecordId)
        If s Is Nothing Then Return "The record no longer exists."
        If Not s.Deleted Then
            Dim user = UsedBy(t, RecordId)
            If user <> "" Then Return String.Format("The record is in use ({0}) and can't be deleted.", user)
        End If
        Return ""
    End Function

    Public Function DeleteOrRestoreRow(ListType As Common.ListType, LookupTypeId As Integer, PKColumnName As String, RecordId As Integer, ByRef ValidateMsg As String, IsDeleted As Boolean) As Integer Implements ISCOBALService.DeleteOrRestoreRow
        ValidateMsg = ""
        If ListType = Common.ListType.Lookup Then
            Dim v = Store.Records(GetType(LookupValue)).FirstOrDefault(Function(s) CType(s.Rec, LookupValue).LookupTypeId = LookupTypeId AndAlso CType(s.Rec, LookupValue).LookupId = RecordId)
            Return If(v Is Nothing, 0, Store.SetDeleted(GetType(LookupValue), v.Key, IsDeleted))
        End If
        Dim t = ListClass(ListType, PKColumnName)
        If IsDeleted Then
            Dim user = UsedBy(t, RecordId)
            If user <> "" Then ValidateMsg = String.Format("The record is in use ({0}) and can't be deleted.", user) : Return 0
        End If
        If Store.SetDeleted(t, RecordId, IsDeleted) = 0 Then Return 0
        Logged(Store.Records(t).First(Function(s) s.Key = RecordId).Rec, RecordId, CallerUserId(), IsDeleted)
        Return 1
    End Function

    Public Function Exists(ListType As Common.ListType, PKColumnName As String, ValidateColumnName As String, ValidateColumnValue As String, CurrentRecordId As Integer) As Boolean Implements ISCOBALService.Exists
        Dim t = ListClass(ListType, PKColumnName)
        Dim p = Prop(t, ValidateColumnName)
        If p Is Nothing Then Throw New FaultException(t.Name & " has no member " & ValidateColumnName)
        Return Store.Records(t).Any(Function(s) Not s.Deleted AndAlso s.Key <> CurrentRecordId AndAlso
                                        String.Equals(Convert.ToString(p.GetValue(s.Rec), CultureInfo.InvariantCulture).Trim(), If(ValidateColumnValue, "").Trim(), StringComparison.OrdinalIgnoreCase))
    End Function

#End Region

End Class

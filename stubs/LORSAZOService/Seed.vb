' Part of the replacement for the LORSAZO application server (the real one can't be had here): its first records.
Imports System.Xml.Linq

''' <summary>
''' Reads seed.xml into an empty store. Elements, one record each:
''' &lt;Record Type="Common.User" UserId="1" .../&gt; a record of a Model class (or of the server's own, by its plain name),
''' its scalar members from the attributes (a LookupTypeId may be a LookupTypeEnum name);
''' &lt;Form Id Parent Code Name Singular Module Image/&gt; a form (when it has a Code) and its drawer entry; a top-level
''' entry (no Parent, no Code) is a module, a value of each lookup type that lists the modules;
''' &lt;Permissions RoleId Lists Actions Codes/&gt; the permissions Lists x Actions and Codes, each granted to the role,
''' in the module of the form whose code is their group (Area_View: the form Area).
''' </summary>
Public Class Seed

    Public Shared Sub Load(FileName As String)
        If Not IO.File.Exists(FileName) Then Return
        Dim sortNo As Integer = 0
        Store.Execute("BEGIN")
        For Each el In XDocument.Load(FileName).Root.Elements()
            Select Case el.Name.LocalName
                Case "Record"
                    Dim t = Service.RecordType(el.Attribute("Type").Value)
                    Dim rec = Activator.CreateInstance(t)
                    For Each a In el.Attributes().Where(Function(x) x.Name.LocalName <> "Type")
                        Dim value As Object = a.Value
                        If a.Name.LocalName = "LookupTypeId" AndAlso Not IsNumeric(a.Value) Then value = CInt([Enum].Parse(GetType(Common.LookupTypeEnum), a.Value))
                        If t.GetProperty(a.Name.LocalName) Is Nothing Then Console.Error.WriteLine("seed.xml: {0} has no member {1}", t.Name, a.Name.LocalName)
                        Service.SetMember(rec, a.Name.LocalName, value)
                    Next
                    Store.Save(rec)
                Case "Form"
                    sortNo += 1
                    Dim id As Integer = CInt(el.Attribute("Id").Value)
                    Dim code As String = CStr(el.Attribute("Code"))
                    If code IsNot Nothing Then
                        Dim frm As New Utility.utForm With {.FormId = id, .FormCode = code, .FormName = CStr(el.Attribute("Name")),
                            .ModuleId = CInt(If(CStr(el.Attribute("Module")), "0")), .HasAddNew = el.Attribute("Singular") IsNot Nothing,
                            .HasQuickSearch = el.Attribute("Singular") IsNot Nothing}
                        Service.SetMember(frm, "FormNameSingular", CStr(el.Attribute("Singular")))
                        Store.Save(frm)
                    End If
                    Store.Save(New Utility.FormDrawer With {.FormDrawerId = id, .FormId = If(code Is Nothing, 0, id), .ParentId = CInt(If(CStr(el.Attribute("Parent")), "0")),
                               .DrawerName = CStr(el.Attribute("Name")), .DrawerNameSingular = CStr(el.Attribute("Singular")), .SmallImageName = CStr(el.Attribute("Image")),
                               .IsActive = True, .SortNo = sortNo, .TypeId = If(code Is Nothing, 0, 1)})
                    If code Is Nothing AndAlso el.Attribute("Parent") Is Nothing Then
                        For Each lt In {Common.LookupTypeEnum.Module, Common.LookupTypeEnum.Modules, Common.LookupTypeEnum.Utility, Common.LookupTypeEnum.Permission, Common.LookupTypeEnum.DocNumTypeGrp}
                            Store.Save(New LookupValue With {.LookupTypeId = lt, .LookupId = id, .LookupName = CStr(el.Attribute("Name")), .SortNo = id})
                        Next
                    End If
                Case "Permissions"
                    Dim roleId As Integer = CInt(el.Attribute("RoleId").Value)
                    Dim codes As New List(Of String)
                    For Each l In Split(CStr(el.Attribute("Lists")))
                        For Each a In Split(CStr(el.Attribute("Actions")))
                            codes.Add(l & a)
                        Next
                    Next
                    codes.AddRange(Split(CStr(el.Attribute("Codes"))))
                    For Each c In codes.Distinct()
                        Store.Save(New Utility.Permission With {.PermissionCode = c, .PermissionName = c.Replace("_", " "), .GroupName = c.Split("_"c)(0)})
                        Store.Save(New RolePermission With {.RoleId = roleId, .PermissionCode = c})
                    Next
            End Select
        Next
        Dim modules As New Dictionary(Of String, Integer)
        For Each f In Store.List(Of Utility.utForm)()
            modules(f.FormCode) = f.ModuleId
        Next
        For Each p In Store.List(Of Utility.Permission)(Function(x) x.ModuleId = 0 AndAlso modules.ContainsKey(x.GroupName))
            p.ModuleId = modules(p.GroupName)
            Store.Save(p)
        Next
        Store.Execute("COMMIT")
    End Sub

    Private Shared Function Split(Value As String) As String()
        If String.IsNullOrWhiteSpace(Value) Then Return New String() {}
        Return Value.Split({","c, " "c, ControlChars.Lf, ControlChars.Cr, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
    End Function

End Class

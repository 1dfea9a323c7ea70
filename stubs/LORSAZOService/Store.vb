' Part of the replacement for the LORSAZO application server (the real one can't be had here).
Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Xml
Imports Mono.Data.Sqlite

''' <summary>
''' Keeps the records of every Model class in a SQLite file in the working folder: one table per class,
''' a column per scalar data member (so that SQL from the client runs over them), whether the record is
''' marked deleted, and the whole record as its data-contract XML.
''' </summary>
Public Class Store
    Private Shared ReadOnly _Lock As New Object
    Private Shared _Conn As SqliteConnection
    Private Shared ReadOnly _Tables As New HashSet(Of String)

    Public Shared Sub Open(FileName As String)
        _Conn = New SqliteConnection("Data Source=" & FileName & ";Version=3")
        _Conn.Open()
    End Sub

#Region "Schema"

    Private Shared Function IsScalar(t As Type) As Boolean
        t = If(Nullable.GetUnderlyingType(t), t)
        Return t.IsPrimitive OrElse t.IsEnum OrElse t Is GetType(String) OrElse t Is GetType(Decimal) OrElse t Is GetType(Date) OrElse t Is GetType(Guid)
    End Function

    Public Shared Function ScalarMembers(t As Type) As List(Of PropertyInfo)
        Return t.GetProperties(BindingFlags.Public Or BindingFlags.Instance).
            Where(Function(p) p.CanRead AndAlso p.CanWrite AndAlso p.GetIndexParameters().Length = 0 AndAlso IsScalar(p.PropertyType)).ToList()
    End Function

    ''' <summary>Link records: each of their ids names a record they join (a user, a role, a unit); none is their own key.</summary>
    Private Shared ReadOnly LinkClasses As New HashSet(Of String) From {"UserRoleOU"}

    ''' <summary>
    ''' The key of a class: the whole-number "...Id" member whose name ends the class name and "Id" (AreaId of Area,
    ''' GroupId of AreaGroup, FormId of utForm), the longest such; none for link classes; else the one whose stem begins
    ''' the class name (PolicyId of PolicyGeneral, DocId of Document); else its first "...Id" member.
    ''' </summary>
    Public Shared Function KeyMember(t As Type) As PropertyInfo
        If LinkClasses.Contains(t.Name) Then Return Nothing
        Dim ids = ScalarMembers(t).Where(Function(p) p.Name.Length > 2 AndAlso p.Name.EndsWith("Id") AndAlso (p.PropertyType Is GetType(Integer) OrElse p.PropertyType Is GetType(Long))).ToList()
        Dim k = ids.Where(Function(p) (t.Name & "Id").EndsWith(p.Name, StringComparison.OrdinalIgnoreCase)).OrderByDescending(Function(p) p.Name.Length).FirstOrDefault()
        If k Is Nothing Then k = ids.Where(Function(p) t.Name.StartsWith(p.Name.Substring(0, p.Name.Length - 2), StringComparison.OrdinalIgnoreCase)).OrderByDescending(Function(p) p.Name.Length).FirstOrDefault()
        Return If(k, ids.FirstOrDefault())
    End Function

    ''' <summary>
    ''' The table of a class: its name, or its namespace and name where another class of its assembly has the same name.
    ''' </summary>
    Public Shared Function TableName(t As Type) As String
        Dim clash = t.Assembly.GetTypes().Any(Function(o) o IsNot t AndAlso o.IsPublic AndAlso o.Name = t.Name)
        Return If(clash, t.Namespace.Split("."c).Last() & t.Name, t.Name)
    End Function

    Private Shared Function SqlType(t As Type) As String
        t = If(Nullable.GetUnderlyingType(t), t)
        If t Is GetType(String) OrElse t Is GetType(Date) OrElse t Is GetType(Guid) Then Return "TEXT"
        ' DOUBLE, not REAL: Mono.Data.Sqlite reads a column declared REAL as Single, which rounds amounts.
        If t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single) Then Return "DOUBLE"
        Return "INTEGER"
    End Function

    Public Shared Sub EnsureTable(t As Type)
        SyncLock _Lock
            If _Tables.Contains(t.FullName) Then Return
            Dim tbl = TableName(t)
            Execute(String.Format("CREATE TABLE IF NOT EXISTS [{0}] (RecordKey INTEGER PRIMARY KEY, RecordDeleted INTEGER NOT NULL DEFAULT 0, RecordXml TEXT)", tbl))
            Dim existing As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Using cmd As New SqliteCommand(String.Format("PRAGMA table_info([{0}])", tbl), _Conn)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        existing.Add(r.GetString(1))
                    End While
                End Using
            End Using
            For Each p In ScalarMembers(t)
                If Not existing.Contains(p.Name) Then Execute(String.Format("ALTER TABLE [{0}] ADD COLUMN [{1}] {2}", tbl, p.Name, SqlType(p.PropertyType)))
            Next
            _Tables.Add(t.FullName)
        End SyncLock
    End Sub

#End Region

#Region "Records"

    Public Shared Function ToXml(rec As Object) As String
        Dim ser As New DataContractSerializer(rec.GetType())
        Using sw As New StringWriter
            Using xw = XmlWriter.Create(sw)
                ser.WriteObject(xw, rec)
            End Using
            Return sw.ToString()
        End Using
    End Function

    Public Shared Function FromXml(t As Type, xml As String) As Object
        Dim ser As New DataContractSerializer(t)
        Using sr As New StringReader(xml)
            Using xr = XmlReader.Create(sr)
                Return ser.ReadObject(xr)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Stores the record; a key of 0 or less (or a class without a key) gets the next free one. Returns the key.
    ''' The record stays deleted or not as it was, unless the class carries IsDeleted itself.
    ''' </summary>
    Public Shared Function Save(rec As Object) As Long
        Dim t As Type = rec.GetType()
        EnsureTable(t)
        Dim tbl = TableName(t)
        SyncLock _Lock
            Dim key = KeyMember(t)
            Dim id As Long = If(key Is Nothing, 0L, Convert.ToInt64(key.GetValue(rec)))
            If id <= 0 Then
                id = Convert.ToInt64(Scalar(String.Format("SELECT IFNULL(MAX(RecordKey), 0) + 1 FROM [{0}]", tbl)))
                If key IsNot Nothing Then key.SetValue(rec, Convert.ChangeType(id, key.PropertyType))
            End If
            Dim deleted As Object = Scalar(String.Format("SELECT RecordDeleted FROM [{0}] WHERE RecordKey = @k", tbl), "@k", id)
            Dim isDel = t.GetProperty("IsDeleted")
            If isDel IsNot Nothing AndAlso isDel.PropertyType Is GetType(Boolean) Then deleted = If(CBool(isDel.GetValue(rec)), 1, 0)
            Dim members = ScalarMembers(t)
            Dim sql As String = String.Format("INSERT OR REPLACE INTO [{0}] (RecordKey, RecordDeleted, RecordXml{1}) VALUES (@k, @d, @x{2})", tbl,
                String.Concat(members.Select(Function(p) ", [" & p.Name & "]")), String.Concat(members.Select(Function(p, i) ", @p" & i)))
            Using cmd As New SqliteCommand(sql, _Conn)
                cmd.Parameters.AddWithValue("@k", id)
                cmd.Parameters.AddWithValue("@d", If(deleted Is Nothing OrElse deleted Is DBNull.Value, 0, deleted))
                cmd.Parameters.AddWithValue("@x", ToXml(rec))
                For i As Integer = 0 To members.Count - 1
                    Dim v As Object = members(i).GetValue(rec)
                    If v IsNot Nothing AndAlso v.GetType().IsEnum Then v = Convert.ToInt32(v)
                    If TypeOf v Is Date Then v = CDate(v).ToString("yyyy-MM-dd HH:mm:ss")
                    cmd.Parameters.AddWithValue("@p" & i, If(v, DBNull.Value))
                Next
                cmd.ExecuteNonQuery()
            End Using
            Return id
        End SyncLock
    End Function

    ''' <summary>A stored record with its key and whether it is marked deleted.</summary>
    Public Class Stored
        Public Key As Long
        Public Deleted As Boolean
        Public Rec As Object
    End Class

    ''' <summary>Every stored record of the class, in key order.</summary>
    Public Shared Function Records(t As Type) As List(Of Stored)
        EnsureTable(t)
        Dim result As New List(Of Stored)
        SyncLock _Lock
            Using cmd As New SqliteCommand(String.Format("SELECT RecordKey, RecordDeleted, RecordXml FROM [{0}] ORDER BY RecordKey", TableName(t)), _Conn)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        result.Add(New Stored With {.Key = r.GetInt64(0), .Deleted = r.GetInt64(1) <> 0, .Rec = FromXml(t, r.GetString(2))})
                    End While
                End Using
            End Using
        End SyncLock
        Return result
    End Function

    ''' <summary>The records of the class that are not marked deleted, filtered.</summary>
    Public Shared Function List(Of T As Class)(Optional Where As Func(Of T, Boolean) = Nothing) As List(Of T)
        Dim result = Records(GetType(T)).Where(Function(s) Not s.Deleted).Select(Function(s) CType(s.Rec, T))
        If Where IsNot Nothing Then result = result.Where(Where)
        Return result.ToList()
    End Function

    ''' <summary>Marks the record deleted or restores it (and its own IsDeleted, where the class has one). Returns the count changed.</summary>
    Public Shared Function SetDeleted(t As Type, id As Long, IsDeleted As Boolean) As Integer
        Dim s = Records(t).FirstOrDefault(Function(r) r.Key = id)
        If s Is Nothing OrElse s.Deleted = IsDeleted Then Return 0
        Dim isDel = t.GetProperty("IsDeleted")
        If isDel IsNot Nothing AndAlso isDel.PropertyType Is GetType(Boolean) Then isDel.SetValue(s.Rec, IsDeleted) : Save(s.Rec)
        Execute(String.Format("UPDATE [{0}] SET RecordDeleted = @d WHERE RecordKey = @k", TableName(t)), "@d", If(IsDeleted, 1, 0), "@k", id)
        Return 1
    End Function

    Public Shared Sub Delete(t As Type, id As Long)
        EnsureTable(t)
        Execute(String.Format("DELETE FROM [{0}] WHERE RecordKey = @k", TableName(t)), "@k", id)
    End Sub

#End Region

#Region "SQL"

    ''' <summary>Runs a query over the stored tables and returns its rows; args are parameter names and values, in pairs.</summary>
    Public Shared Function Query(sql As String, ParamArray args() As Object) As DataTable
        Dim dt As New DataTable("Result")
        SyncLock _Lock
            Using cmd As New SqliteCommand(sql, _Conn), da As New SqliteDataAdapter(cmd)
                For i As Integer = 0 To args.Length - 2 Step 2
                    cmd.Parameters.AddWithValue(CStr(args(i)), args(i + 1))
                Next
                da.Fill(dt)
            End Using
        End SyncLock
        Return dt
    End Function

    Public Shared Sub Execute(sql As String, ParamArray args() As Object)
        SyncLock _Lock
            Using cmd As New SqliteCommand(sql, _Conn)
                For i As Integer = 0 To args.Length - 2 Step 2
                    cmd.Parameters.AddWithValue(CStr(args(i)), args(i + 1))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End SyncLock
    End Sub

    Public Shared Function Scalar(sql As String, ParamArray args() As Object) As Object
        SyncLock _Lock
            Using cmd As New SqliteCommand(sql, _Conn)
                For i As Integer = 0 To args.Length - 2 Step 2
                    cmd.Parameters.AddWithValue(CStr(args(i)), args(i + 1))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End SyncLock
    End Function

#End Region

End Class

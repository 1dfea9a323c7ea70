' Part of the replacement for the LORSAZO application server (the real one can't be had here): the data of the HR
' reports, from the stored records that their parameters name: a leave with its days and the medical report of a
' leave, a settlement with its last month's lines and the custodies to return, and the violation reports.
Imports System.ServiceModel

Partial Public Class Service

    ''' <summary>The employees as a table, with their unit's and position's names and their photo.</summary>
    Private Shared Function EmployeesTable(Employees As List(Of HR.Employee)) As DataTable
        Dim dt = RecordsTable(Employees)
        dt.TableName = "Employee"
        dt.Columns.Add("PositionName", GetType(String))
        dt.Columns.Add("Photo", GetType(Byte()))
        For i = 0 To Employees.Count - 1
            Dim e = Employees(i)
            dt.Rows(i)("OUName") = If(Store.List(Of Common.OU)(Function(o) o.OUId = e.OUId).Select(Function(o) o.OUName).FirstOrDefault(), "")
            dt.Rows(i)("PositionName") = If(Store.List(Of HR.Position)(Function(p) p.PositionId = e.PositionId).Select(Function(p) p.PositionName).FirstOrDefault(), "")
            If e.Photo IsNot Nothing Then dt.Rows(i)("Photo") = e.Photo
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Registers the data of an HR report: "Leave", its "LeaveDays" and its "Employee" (LeaveId); the "Settlement", its
    ''' "Items", the employee's "Custodies" and "Employee" (SettlementId); for the violation reports the "Violations" of
    ''' the chosen employee, unit and period, the chosen "Employee" that a letter goes to and its [Signatory].
    ''' </summary>
    Private Shared Sub HRReportData(rpt As FastReport.Report, ReportFilename As String, Param As Func(Of String, String))
        Dim employee = Function(Id As Integer) Store.List(Of HR.Employee)(Function(x) x.EmployeeId = Id)
        Select Case ReportFilename.ToLowerInvariant()
            Case "hrleaverpt", "hrmedicalreportrpt"
                Dim l = XRow(Of HR.Leave)("LeaveRow", CInt(Val(Param("LeaveId"))))
                If l Is Nothing Then Throw New FaultException("No leave " & Param("LeaveId"))
                NameLeave(l)
                rpt.RegisterData(RecordsTable({l}), "Leave")
                rpt.RegisterData(RecordsTable(If(l.LeaveDays, New List(Of HR.LeaveDay))), "LeaveDays")
                rpt.RegisterData(EmployeesTable(employee(l.EmployeeId)), "Employee")
            Case "hrsettlementrpt", "hrclearanceformrpt", "hrsettlementletterrpt"
                Dim s = XRow(Of HR.HRSettlement)("HRSettlementRow", CInt(Val(Param("SettlementId"))))
                If s Is Nothing Then Throw New FaultException("No settlement " & Param("SettlementId"))
                rpt.RegisterData(RecordsTable({s}), "Settlement")
                rpt.RegisterData(RecordsTable(If(s.SettlementItems, New List(Of HR.HRSettlementItem))), "Items")
                ' The custodies held by the employee (reference type 2), as the settlement form lists them.
                rpt.RegisterData(RecordsTable(New Service().FAItemCustodyByRefType(2, s.EmployeeId)), "Custodies")
                rpt.RegisterData(EmployeesTable(employee(s.EmployeeId)), "Employee")
            Case Else
                ' The model holds no violation record, so none is stored and the list is empty.
                Dim v As New DataTable("Violations")
                For Each c In {"EmployeeName", "IdNumber", "ViolationTypeName", "PenaltyName", "Note"}
                    v.Columns.Add(c, GetType(String))
                Next
                v.Columns.Add("ViolationDate", GetType(Date))
                v.Columns.Add("Photo", GetType(Byte()))
                rpt.RegisterData(v, "Violations")
                rpt.RegisterData(EmployeesTable(employee(CInt(Val(Param("EmployeeId"))))), "Employee")
                ' The letter is signed by the signatory chosen among the admin lookups; "[Default]" signs as Human Resources.
                Dim signatory = LookupValues(Common.LookupTypeEnum.AdminLookups, True).FirstOrDefault(Function(x) x.LookupId = CInt(Val(Param("SignatoryId"))))
                rpt.SetParameterValue("Signatory", If(signatory Is Nothing, "Human Resources", signatory.LookupName))
        End Select
    End Sub

End Class

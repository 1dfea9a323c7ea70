' Part of the replacement for the LORSAZO application server (the real one can't be had here): a company's payroll
' months, saved with their payroll and locked or open.
Imports System.Runtime.Serialization

''' <summary>A company's payroll month: recorded when its payroll is saved, then locked or unlocked.</summary>
<DataContract>
Public Class CompanyPayrollMonth
    <DataMember> Public Property CompanyPayrollMonthId As Integer
    <DataMember> Public Property CompanyId As Integer
    <DataMember> Public Property WKYear As Integer
    <DataMember> Public Property WKMonth As Integer
    <DataMember> Public Property IsLocked As Boolean
End Class

Partial Public Class Service

    Private Shared Function FindPayrollMonth(CompanyId As Integer, WKYear As Integer, WKMonth As Integer) As CompanyPayrollMonth
        Return Store.List(Of CompanyPayrollMonth)(Function(x) x.CompanyId = CompanyId AndAlso x.WKYear = WKYear AndAlso x.WKMonth = WKMonth).FirstOrDefault()
    End Function

    ''' <summary>
    ''' The stored month of the company, or with CompanyId -1 of the employee's company (that of the employee's payroll
    ''' of the month, else of the latest one); an open month when none is stored.
    ''' </summary>
    Public Function PayrollMonthRow(CompanyId As Integer, EmployeeId As Integer, WKYear As Integer, WKMonth As Integer) As HR.PayrollMonth Implements ISCOBALService.PayrollMonthRow
        If CompanyId = -1 Then
            Dim p = Store.List(Of EmployeePayroll)(Function(x) x.EmployeeId = EmployeeId).
                OrderByDescending(Function(x) x.WKYear = WKYear AndAlso x.WKMonth = WKMonth).ThenByDescending(Function(x) x.WKYear * 12 + x.WKMonth).FirstOrDefault()
            If p IsNot Nothing Then CompanyId = p.CompanyId
        End If
        Dim m = FindPayrollMonth(CompanyId, WKYear, WKMonth)
        ' A month with nothing stored is open (the callers read IsLocked straight away).
        Return New HR.PayrollMonth With {.WKYear = WKYear, .WKMonth = WKMonth, .IsLocked = m IsNot Nothing AndAlso m.IsLocked}
    End Function

    ''' <summary>Records the company's month as saved; a month recorded already keeps its lock.</summary>
    Public Sub PayrollMonthSave(CompanyId As Integer, WKYear As Integer, WKMonth As Integer) Implements ISCOBALService.PayrollMonthSave
        If FindPayrollMonth(CompanyId, WKYear, WKMonth) Is Nothing Then Store.Save(New CompanyPayrollMonth With {.CompanyId = CompanyId, .WKYear = WKYear, .WKMonth = WKMonth})
    End Sub

    Public Sub PayrollMonthLock(CompanyId As Integer, WKYear As Integer, WKMonth As Integer, IsLocked As Boolean) Implements ISCOBALService.PayrollMonthLock
        Dim m = If(FindPayrollMonth(CompanyId, WKYear, WKMonth), New CompanyPayrollMonth With {.CompanyId = CompanyId, .WKYear = WKYear, .WKMonth = WKMonth})
        m.IsLocked = IsLocked
        Store.Save(m)
    End Sub

End Class

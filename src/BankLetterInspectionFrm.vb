' Compares two employee lists by EmployeeId and shows the mismatches in two grids. On load,
' entries in lst that are absent from lstBankLetter become the missed rows, and the reverse become
' the extra rows, so both fields must be set before the form loads. Export writes the grid of the
' selected tab.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.HR
Imports System.Windows.Forms
Public Class BankLetterInspectionFrm

    Public lst As List(Of EmployeeMini)
    Public lstBankLetter As List(Of EmployeeMini)

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub BankLetterInspectionFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ddlContractType.FillLookup(Model.Common.LookupTypeEnum.vContractType, False, True, "", True, -1, -1, "")

        lblTotal.Text = String.Format(Res.GetRes("XEmployeesInPayroll", ""), lst.Count)


        ' For example, lst ids {1,2,3} and lstBankLetter ids {2,3,4} give Missed {1} and Extras
        ' {4}.
        Dim Missed = GetDifferences(lst, lstBankLetter)
        Dim Extras = GetDifferences(lstBankLetter, lst)

        grdMissed.DataSource = Missed
        grdExtra.DataSource = Extras

        tabMissed.Text += String.Format(" ({0})", Missed.Count)
        tabExtras.Text += String.Format(" ({0})", Extras.Count)
    End Sub

    Private Sub btnExport_Click(sender As System.Object, e As System.EventArgs) Handles btnExport.Click
        ' Only tab indexes 0 and 1 export; any other index does nothing.
        Select Case XtraTabControl1.SelectedTabPageIndex
            Case 0
                GridView1.ExportToExcel("")
            Case 1
                GridView2.ExportToExcel("")

        End Select
    End Sub

    Private Function GetDifferences(ByVal Src As List(Of EmployeeMini), ByVal Dest As List(Of EmployeeMini)) As List(Of EmployeeMini)
        Dim lst As New List(Of EmployeeMini)

        For Each itm In Src
            ' Matching uses EmployeeId alone, and every Src entry scans all of Dest, so duplicate
            ' unmatched ids each yield a row.
            If Not Dest.Exists(Function(x) x.EmployeeId = itm.EmployeeId) Then
                ' The new rows copy just these six fields, not the Src objects themselves.
                lst.Add(New EmployeeMini With {.EmployeeId = itm.EmployeeId, .EmployeeName = itm.EmployeeName, .ContractTypeId = itm.ContractTypeId, .IsSponsored = itm.IsSponsored, .IsDischarged = itm.IsDischarged, .IsHold = itm.IsHold})
            End If
        Next

        Return lst
    End Function
End Class

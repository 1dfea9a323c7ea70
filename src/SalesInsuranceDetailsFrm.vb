Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference

''' <summary>
''' The sales incentive lines of one employee in the incentives an insurance covers (ids, comma-separated).
''' </summary>
Public Class SalesInsuranceDetailsFrm
    Public EmployeeId As Integer
    Public EmployeeName As String
    Public SalesIncentiveIds As String

    Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
    End Sub

    Private Sub LocalizeMe()
        colIncentiveDate.SetRes("Date", "")
        colProjectName.SetRes("Project", "")
        colJobRoleName.SetRes("JobRole", "")
        colAmount.SetRes("Amount", "")
        colNote.SetRes("Note", "")
    End Sub

    Private Sub SalesInsuranceDetailsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            grdvData.InitiateGridView(-1)
            colIncentiveDate.FormatAsDate
            colAmount.FormatAsDecimal(False, True, -1)
            ' Appends the employee's name to the form's own caption.
            Me.Text = String.Format("{0} - {1}", Me.Text, EmployeeName)
            Dim lst As New List(Of PRSalesIncentiveItem)
            Using s As New WCFServiceProvider
                ' Empty entries are dropped, so "3,,5" reads incentives 3 and 5 and a null list
                ' reads none; an id that is not a number throws and is reported by the handler
                ' below.
                For Each id In If(SalesIncentiveIds, "").Split({","c}, StringSplitOptions.RemoveEmptyEntries)
                    Dim inc = s.channel.PRSalesIncentiveRow(CInt(id))
                    ' An incentive that is not found, or that has no items, adds nothing.
                    If inc Is Nothing OrElse inc.SalesIncentiveItems Is Nothing Then Continue For
                    For Each i In inc.SalesIncentiveItems.Where(Function(x) x.EmployeeId = EmployeeId)
                        ' Each line takes its incentive's date, which the Date column shows.
                        i.IncentiveDate = inc.IncentiveDate
                        lst.Add(i)
                    Next
                Next
            End Using
            ' The grid shows the employee's lines from all listed incentives together.
            grdData.DataSource = lst
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
End Class

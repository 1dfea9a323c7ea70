''' <summary>
''' The deferred revenue of an invoice (its Deferred tab): the month its revenue starts being recognised and over how
''' many months, with what each month recognises of the invoice's amount.
''' </summary>
Public Class InvoiceDeferredCtrl

    Private _Amount As Decimal

    Public Sub New()
        InitializeComponent()
        lblStartDate.SetRes("StartDate", ":")
        lblMonths.SetRes("Months", ":")
        colMonth.SetRes("Month", "")
        colAmount.SetRes("Amount", "")
        Me.SetRTL()
    End Sub

    ''' <summary>What the invoice defers (its total); the schedule follows it.</summary>
    Public Property Amount As Decimal
        Get
            Return _Amount
        End Get
        Set(value As Decimal)
            _Amount = value
            ShowSchedule()
        End Set
    End Property

    ''' <summary>Nothing while the invoice defers nothing (no months).</summary>
    Public Property StartDate As Date?
        Get
            Return If(Months > 0, CType(dtpStartDate.DateTime.Date, Date?), Nothing)
        End Get
        Set(value As Date?)
            dtpStartDate.DateTime = If(value, Today)
        End Set
    End Property

    Public Property Months As Integer
        Get
            Return CInt(txtMonths.Value)
        End Get
        Set(value As Integer)
            txtMonths.Value = value
        End Set
    End Property

    Public Property IsReadOnly As Boolean
        Get
            Return txtMonths.Properties.ReadOnly
        End Get
        Set(value As Boolean)
            dtpStartDate.Properties.ReadOnly = value
            txtMonths.Properties.ReadOnly = value
        End Set
    End Property

    ''' <summary>One row a month from the start: the amount spread evenly, the last month taking what rounding leaves.</summary>
    Private Sub ShowSchedule()
        Dim dt As New DataTable("Schedule")
        dt.Columns.Add("Month", GetType(Date))
        dt.Columns.Add("Amount", GetType(Decimal))
        Dim share As Decimal = If(Months > 0, Math.Round(_Amount / Months, 3), 0)
        For i As Integer = 0 To Months - 1
            dt.Rows.Add(dtpStartDate.DateTime.Date.AddMonths(i), If(i = Months - 1, _Amount - share * i, share))
        Next
        grdSchedule.DataSource = dt
    End Sub

    Private Sub Terms_EditValueChanged(sender As Object, e As EventArgs) Handles dtpStartDate.EditValueChanged, txtMonths.EditValueChanged
        ShowSchedule()
    End Sub

End Class

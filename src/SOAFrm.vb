Imports LORSAZO.Model.Finance

''' <summary>
''' Statement of account: the posted voucher lines of one account (its account type and reference) in a period, after
''' the balance brought forward, with the running balance. CurrencyId -1 shows every currency in local currency, any
''' other only that currency's lines in their own amounts. AccountTypeId 0 is the statement of the GL account RefId: the lines
''' of that account and of the accounts under it. DimensionFilter ("[Dimensions] Equals 'Value'") keeps the
''' lines allocated to that dimension value.
''' </summary>
Public Class SOAFrm

    ''' <summary>
    ''' Chooses how IsStatementLine matches a line: 0 means RefId is a GL account whose whole
    ''' subtree is collected into _Accounts, and any other value matches lines carrying this type
    ''' together with RefId.
    ''' </summary>
    Public AccountTypeId As Integer
    Public RefId As Integer
    Public CurrencyId As Integer = -1
    Public OpenReadOnly As Boolean
    Public DimensionFilter As String = ""
    ''' <summary>
    ''' The account ids of RefId and all its descendants, rebuilt by BindData when AccountTypeId is
    ''' 0 and RefId is positive; otherwise it keeps its previous contents, empty at first, and a
    ''' type-0 statement then matches no line.
    ''' </summary>
    Private _Accounts As New HashSet(Of Integer)

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        lblFrom.SetRes("From", ":")
        lblTo.SetRes("To", ":")
        btnRefresh.SetRes("Refresh", "")
        colVhrDate.SetRes("Date", "")
        colVhrNo.SetRes("VhrNo", "")
        colDescription.SetRes("Description", "")
        colDimensions.SetRes("Dimensions", "")
        colDebit.SetRes("Debit", "")
        colCredit.SetRes("Credit", "")
        colBalance.SetRes("Balance", "")
    End Sub

    ''' <summary>Whether a voucher line belongs to this statement.</summary>
    Protected Overridable Function IsStatementLine(Line As VoucherItem) As Boolean
        If AccountTypeId = 0 Then Return _Accounts.Contains(Line.AccountId)
        Return Line.AccountTypeId = AccountTypeId AndAlso Line.RefId = RefId
    End Function

    Private Sub SOAFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The default period runs from 1 January of the current year to today; BindData reads it
        ' on load and on each refresh.
        dtpFrom.DateTime = New Date(Today.Year, 1, 1)
        dtpTo.DateTime = Today
        dtpFrom.FormatAsDate()
        dtpTo.FormatAsDate()
        colDebit.FormatAsLCDecimal(False, True)
        colCredit.FormatAsLCDecimal(False, True)
        colBalance.FormatAsLCDecimal(False, False)
        grdView.InitiateGridView(-1)
        BindData()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub

    Private Sub BindData()
        Try
            Dim vouchers As List(Of Voucher)
            Using s As New WCFReference.WCFServiceProvider
                ' Vouchers are read from Date.MinValue, not from the From date, so lines before
                ' the period can build the opening balance; only posted ones count, and ordering
                ' by date and then id fixes the order in which the running balance adds up.
                vouchers = CType(s.channel.VhrList(CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, Date.MinValue, dtpTo.DateTime, False), IEnumerable(Of Object)).Cast(Of Voucher).Where(Function(x) x.IsPosted).OrderBy(Function(x) x.VhrDate).ThenBy(Function(x) x.VhrId).ToList()
                If AccountTypeId = 0 AndAlso RefId > 0 Then
                    Dim accounts = CType(s.channel.AccountList(CurrentUser.CurrentCompany.CompanyId, 5, -1, -1, False, False, CurrentUser.UserId, CurrentLanguage.LanguageId, False), IEnumerable(Of Object)).Cast(Of Account).ToList()
                    ' Descendants are gathered level by level until a pass adds nothing. ToList
                    ' ends each pass's query before the set changes, so for RefId 10 with 11 under
                    ' 10 and 12 under 11, pass one adds 11, pass two adds 12, and pass three adds
                    ' none.
                    _Accounts = New HashSet(Of Integer) From {RefId}
                    Dim count As Integer
                    Do
                        count = _Accounts.Count
                        _Accounts.UnionWith(accounts.Where(Function(a) _Accounts.Contains(a.ParentId)).Select(Function(a) a.AccountId).ToList())
                    Loop While _Accounts.Count > count
                    ' Names the statement "AccountNo - AccountName" after the GL account; for
                    ' other account types the label is taken from the first matching line.
                    lblAccount.Text = accounts.Where(Function(a) a.AccountId = RefId).Select(Function(a) a.AccountNo & " - " & a.AccountName).FirstOrDefault()
                End If
            End Using
            Dim filterValue As String = If(DimensionFilter, "")
            ' Keeps only the text inside the quotes, so "[Dimensions] Equals 'Sales'" becomes
            ' "Sales"; a filter without a quote is compared as it stands.
            If filterValue.Contains("'") Then filterValue = filterValue.Substring(filterValue.IndexOf("'") + 1).TrimEnd("'"c)

            Dim tbl As New DataTable
            tbl.Columns.Add("VhrId", GetType(Integer))
            tbl.Columns.Add("VhrDate", GetType(Date))
            tbl.Columns.Add("VhrNo", GetType(String))
            tbl.Columns.Add("Description", GetType(String))
            tbl.Columns.Add("Dimensions", GetType(String))
            tbl.Columns.Add("Debit", GetType(Decimal))
            tbl.Columns.Add("Credit", GetType(Decimal))
            tbl.Columns.Add("Balance", GetType(Decimal))
            Dim opening As Decimal = 0, balance As Decimal = 0
            ' The opening row is added first so it leads the table. Its VhrId of -1 keeps a
            ' double-click from opening anything, and its balance is set once all lines are read.
            Dim openingRow = tbl.Rows.Add(-1, dtpFrom.DateTime.Date, "", Res.GetRes("OpeningBalance", ""), "", 0D, 0D, 0D)
            For Each v In vouchers
                For Each line In v.VhrItems.Where(Function(x) IsStatementLine(x) AndAlso (CurrencyId = -1 OrElse x.CurrencyId = CurrencyId))
                    If lblAccount.Text = "" Then lblAccount.Text = line.AccountName
                    Dim dims As String = String.Join(", ", If(line.Dimensions, New List(Of ObjectDimension)).Select(Function(d) d.ValueText))
                    ' With a filter set, a line that has no dimensions, or none whose text equals
                    ' the value, is skipped before it touches either total.
                    If filterValue <> "" AndAlso Not If(line.Dimensions, New List(Of ObjectDimension)).Any(Function(d) d.ValueText = filterValue) Then Continue For
                    Dim debit As Decimal = If(CurrencyId = -1, line.LCDebit, line.Debit)
                    Dim credit As Decimal = If(CurrencyId = -1, line.LCCredit, line.Credit)
                    ' The balance runs over every matched line, including those before the period,
                    ' so the first row shown already includes the opening amount: prior lines with
                    ' debit 100 and credit 30 give an opening of 70, and a later line with debit
                    ' 50 shows 120.
                    balance += debit - credit
                    ' Only the date parts are compared, so a voucher dated on the From date
                    ' itself, at any time of day, is listed rather than folded into the opening
                    ' balance.
                    If v.VhrDate.Date < dtpFrom.DateTime.Date Then
                        opening += debit - credit
                    Else
                        tbl.Rows.Add(v.VhrId, v.VhrDate, v.VhrNo, line.Description, dims, debit, credit, balance)
                    End If
                Next
            Next
            openingRow("Balance") = opening
            grdData.DataSource = tbl
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>Opens the voucher of the line (read-only when the statement was opened so).</summary>
    Private Sub grdView_DoubleClick(sender As Object, e As EventArgs) Handles grdView.DoubleClick
        Dim id = grdView.GetFocusedRowCellValue("VhrId")
        ' Skips the opening row and any row without a voucher id.
        If id Is Nothing OrElse CInt(id) <= 0 Then Exit Sub
        Dim frm As New VoucherFrm With {.VhrId = CInt(id), ._ReadOnly = OpenReadOnly}
        frm.Show()
    End Sub

End Class

' Runs a form for entering, loading, saving and printing one cheque record. On load,
' InitializeControls sets defaults, then BindDataRow either fetches the row for _RecordId from the
' service or starts a new ChequePrint. Save copies the controls into that object, sends it and
' stores the returned id. Reset clears the form for another entry. Shared state is _RecordId,
' where -1 means a new record, and obj, which BrowseCheques also fills with the chosen cheque's
' item, currency and design ids.
Imports LORSAZO.Model.Common
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Public Class ChequePrintFrm
    ''' <summary>
    ''' Holds -1 for a new record. It changes when the details bar selects another record, when Save
    ''' returns the service id, and when Reset runs.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    ''' <summary>
    ''' The record being edited. BindDataRow assigns it on every successful pass, and Save, Reset,
    ''' BrowseCheques and PrintCheque all work on this same instance.
    ''' </summary>
    Private obj As ChequePrint = Nothing
    Public Sub New()

        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
        tabGeneral.SetRTL

    End Sub
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General")

        lblChequeNo.SetRes("ChequeNo", ":")
        lblPayee.SetRes("PayeeName", ":")
        lblAmount.SetRes("Amount", ":")
        lblChequeDate.SetRes("ChequeDate", ":")
        lblNote.SetRes("Note", ":")
        chkWithSPText.SetRes("ACPayee")
    End Sub
    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            ddlStatus.FillLookup(LORSAZO.Model.Common.LookupTypeEnum.Status)

            rdoLanguage.FillLookup(LORSAZO.Model.Common.LookupTypeEnum.Language)

            ' Default status for a new entry. For an existing row, BindDataRow runs afterwards and
            ' overwrites it with the stored status.
            Me.ddlStatus.EditValue = 2

            txtChequeNo.SetReqField()
            txtPayeeName.SetReqField()
            txtAmount.SetReqField()

            dtpChequeDate.FormatAsDate()

            dtpChequeDate.DateTime = Today

            ' The date picker is marked as required here, together with the three fields already
            ' marked above.
            txtChequeNo.SetReqField()
            txtPayeeName.SetReqField()
            txtAmount.SetReqField()
            dtpChequeDate.SetReqField()

            ' The amount is edited as two integer boxes. txtAmount holds the whole part and
            ' txtDecimals holds thousandths.
            txtAmount.FormatAsInteger()
            txtDecimals.FormatAsInteger()

            txtPayeeName.SetColor(ThemeColorType.AccountName)
            txtAmount.SetColor(ThemeColorType.AccountAmount)
            txtDecimals.SetColor(ThemeColorType.AccountAmount)

        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub BindDataRow()

        Try
            ' Any id other than -1 is loaded from the service. Otherwise a fresh object is created
            ' and the caption shows the new-record text.
            If _RecordId <> -1 Then
                Using srv As New WCFReference.WCFServiceProvider
                    obj = srv.channel.ChequePrintRow(_RecordId)
                End Using
                ' If no row comes back, the form is reset to a new record.
                If Not obj Is Nothing Then
                    rdoLanguage.EditValue = obj.LanguageId

                    txtChequeNo.Text = obj.ItemNo.ToString
                    txtPayeeName.Text = obj.PayeeName
                    txtPayeeName.Tag = obj.PayeeId


                    Dim wholePart, fractionalPart As Decimal
                    ' For example, 1234.567 splits into 1234 and 0.567, so txtDecimals shows 567.
                    ' With more places, 1.2345 gives 234.5, which the txtDecimals change handler
                    ' truncates to 234.
                    SplitDecimal(obj.Amount, wholePart, fractionalPart)
                    txtAmount.Value = wholePart
                    txtDecimals.Value = fractionalPart * 1000
                    dtpChequeDate.DateTime = obj.ChequeDate
                    chkWithSPText.Checked = obj.WithSPText

                    txtNote.Text = obj.Note
                    ddlStatus.EditValue = obj.StatusId

                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Text = obj.ItemNo.ToString

                Else
                    obj = New ChequePrint
                    Reset()
                End If

            Else
                obj = New ChequePrint
                Text = Res.GetRes("[New]")
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try


    End Sub
    ''' <summary>
    ''' Math.Truncate rounds toward zero, so a negative amount keeps its sign in both parts: -5.25
    ''' gives -5 and -0.25.
    ''' </summary>
    Private Sub SplitDecimal(number As Decimal, ByRef wholePart As Decimal, ByRef fractionalPart As Decimal)
        wholePart = Math.Truncate(number)
        fractionalPart = number - wholePart


    End Sub
    Private Function Save() As Boolean
        Try

            ' Nothing is copied into obj unless validation passes.
            If Not IsValidForm() Then
                Return False
            End If

            obj.PrintId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.LanguageId = rdoLanguage.EditValue

            obj.ItemNo = txtChequeNo.Text
            obj.PayeeName = txtPayeeName.Text
            ' Rebuilds the amount from the two boxes, so 1234 and 567 give 1234.567.
            obj.Amount = txtAmount.Value + (txtDecimals.Value / 1000)
            obj.ChequeDate = dtpChequeDate.DateTime
            obj.WithSPText = chkWithSPText.Checked
            obj.Note = txtNote.Text
            obj.StatusId = ddlStatus.EditValue

            Using srv As New WCFReference.WCFServiceProvider
                ' The returned id is kept, so the next Save sends it as PrintId instead of -1.
                _RecordId = srv.channel.ChequePrintSave(obj, CurrentUser.UserId)
                obj.PrintId = _RecordId
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function
    Private Function IsValidForm() As Boolean
        ' Only the cheque number, payee and whole amount are checked. An amount of 0 with a
        ' nonzero decimal part still fails.
        err.ClearErrors()
        If Me.txtChequeNo.Text = "" Then
            Me.err.SetError(Me.txtChequeNo, Res.GetRes("RequiredField"))
        End If
        If txtPayeeName.Text = "" Then
            err.SetError(txtPayeeName, Res.GetRes("RequiredField"))
        End If
        If txtAmount.Value = 0 Then
            err.SetError(txtAmount, Res.GetRes("RequiredField"))
        End If

        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Controls are set up first so that the values loaded from the record override the
        ' defaults for status and date.
        Call InitializeControls()
        Call BindDataRow()
    End Sub


    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' The form is cleared only when the save succeeded and the caller asked to save and start
        ' a new entry.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub
    ''' <summary>
    ''' Only the id, cheque number, payee and amount are cleared, and the item and payee ids are set
    ''' back to -1. Date, decimals, note, status and language keep their values, and obj stays the
    ''' same instance.
    ''' </summary>
    Private Sub Reset()
        Me._RecordId = -1
        txtChequeNo.Text = ""
        obj.ItemId = -1
        txtPayeeName.Text = ""

        obj.PayeeId = -1
        txtAmount.Value = 0

        Text = Res.GetRes("[New]")
    End Sub


    Private Sub txtQBField_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtChequeNo.ButtonClick
        BrowseCheques()
    End Sub
    Private Sub txtChequeNo_DoubleClick(sender As Object, e As EventArgs) Handles txtChequeNo.DoubleClick
        BrowseCheques()
    End Sub

    Private Sub txtChequeNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtChequeNo.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.F1 Then
            BrowseCheques()
        End If
    End Sub
    Private Sub BrowseCheques()
        Dim frm As New AvailableChequesListFrm
        If frm.ShowDialog() = DialogResult.OK Then
            txtChequeNo.Text = frm.SelectedItem.ItemNo.ToString
            ' These ids are set only here, so Save sends whatever the last chosen cheque supplied.
            obj.ItemId = frm.SelectedItem.ItemId
            obj.CurrencyId = frm.SelectedItem.CurrencyId
            obj.DesignId = frm.SelectedItem.DesignId
        End If
    End Sub
    Private Sub PrintCheque()
        If txtChequeNo.Text = "" Then
            XtraMessageBox.Show("Cheque # is required.", ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' Prints obj as it stands. Edits made in the controls reach obj only through Save, or
        ' through BrowseCheques for the ids.
        SChequePrint.PrintCheques(New List(Of ChequePrint) From {obj})

    End Sub

    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        PrintCheque()
    End Sub


    Private Sub rdoLanguage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdoLanguage.SelectedIndexChanged
        ' Language 1 makes the payee box left-to-right and 2 makes it right-to-left. Any other
        ' value leaves it unchanged.
        Select Case CInt(rdoLanguage.EditValue)
            Case 1
                txtPayeeName.RightToLeft = RightToLeft.No
            Case 2
                txtPayeeName.RightToLeft = RightToLeft.Yes
        End Select
    End Sub

    Private Sub txtAmount_EditValueChanged(sender As Object, e As EventArgs) Handles txtAmount.EditValueChanged
        ' Drops any fractional part typed into the whole-amount box, so fractions are entered only
        ' through txtDecimals.
        txtAmount.Value = Math.Truncate(txtAmount.Value)
    End Sub

    Private Sub txtDecimals_EditValueChanged(sender As Object, e As EventArgs) Handles txtDecimals.EditValueChanged
        txtDecimals.Value = Math.Truncate(txtDecimals.Value)
    End Sub
End Class

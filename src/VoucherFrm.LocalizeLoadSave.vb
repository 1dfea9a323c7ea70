' Builds and runs the voucher entry form: it localises captions, sets up controls according to
' user permissions, loads a voucher from the WCF service or starts a new one, and checks and saves
' it. Load runs InitializeControls, which also adds one grid column per dimension, and then either
' binds a voucher already passed in, starts a new one when VhrId is -1, or fetches one by VhrId.
' The Vhr object and VhrId are the shared state: BindVoucher, Save and the unbound-column handler
' all read Vhr. SetVhrStatus reads Vhr.UserHasAccess, so it runs only after Vhr is assigned. Save
' runs every check before it writes form values into Vhr. The posting checks set Vhr.IsPosted, and
' that flag is reverted if an exception occurs before the service save returns.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports LORSAZO.Model
Imports LORSAZO.Model.Finance

Partial Public Class VoucherFrm
    Inherits XtraForm

#Region "Local Methods"

    ''' <summary>
    ''' Applies resource-key captions to tabs, labels, toolbar buttons and grid columns. The second
    ''' SetRes argument is ":" for field labels and empty for tabs, buttons, columns and the
    ''' checkbox. btnActions instead gets its Caption from Res.GetRes directly.
    ''' </summary>
    Private Sub LocalizeMe()

        tabLines.SetRes("Lines", "")
        tabDocuments.SetRes("Documents", "")
        lblAccountName.SetRes("AccountName", ":")
        lblBalance.SetRes("Balance", ":")
        lblCredit.SetRes("Credit", ":")
        lblDate.SetRes("Date", ":")
        lblDebit.SetRes("Debit", ":")
        lblNote.SetRes("Note", ":")
        lblType.SetRes("Type", ":")
        lblVhrNo.SetRes("VhrNo", ":")

        btnActions.Caption = Res.GetRes("Actions", "")
        btnFirst.SetRes("First", "")
        btnLast.SetRes("Last", "")
        btnNew.SetRes("New", "")
        btnNext.SetRes("Next", "")
        btnFind.SetRes("Find", "")
        btnPaymentSchedule.SetRes("PaymentSchedule", "")
        btnPost.SetRes("Post", "")
        btnPrevious.SetRes("Previous", "")
        btnPrint.SetRes("Print", "")
        btnPrintPreview.SetRes("Preview", "")
        btnSave.SetRes("Save", "")
        btnSaveClose.SetRes("SaveAndClose", "")
        btnSavePost.SetRes("SaveAndPost", "")
        btnSettlement.SetRes("Settlement", "")
        btnReverse.SetRes("Reverse", "")
        btnDuplicate.SetRes("Duplicate", "")

        colAccountTypeId.SetRes("AccountType", "")
        colCredit.SetRes("Credit", "")
        colCurrencyId.SetRes("CUR", "")
        colDebit.SetRes("Debit", "")
        colDescription.SetRes("Description", "")
        colLCRateTrns.SetRes("ExchRate", "")
        colRefName.SetRes("AccountName", "")
        colSortNo.SetRes("SortNo", "")

        lblSource.SetRes("Source", ":")
        chkIsSecured.SetRes("Secured", "")

    End Sub

#End Region

#Region "Form Methods"

    ''' <summary>
    ''' Control setup and grid initiation run before any voucher is bound, so the dimension columns,
    ''' lookups and formats exist when BindVoucher fills the grid.
    ''' </summary>
    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Call the initialize form control properties sub to initialize and fill form controls properties
        InitializeControls()
        grdView.InitiateGridView(-1) 'Initiate grid view Appearance and behavior

        ' Processes pending window messages so the form can paint before the service round-trip
        ' below.
        Application.DoEvents()

        ' A voucher handed in by the caller is bound as is and marked Changed. Otherwise VhrId
        ' decides: -1 starts a blank voucher, and any other value is fetched from the service.
        If Not IsNothing(Vhr) Then

            'Call the bind voucher sub to show the current record object
            BindVoucher()

            'Call the setmode sub to set the current mode
            SetMode(VhrMode.Changed)

        Else
            If VhrId = -1 Then
                NewVoucher()
            Else
                'Call the get Voucher function to get the current record object
                GetVoucher()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Visibility rules are applied in order, so a later rule can override an earlier one. A user
    ''' with PostVoucher but without fnVoucher_Modify still ends with btnPost hidden, because the
    ''' Modify check runs last.
    ''' </summary>
    Private Sub InitializeControls()
        Try

            ' Without PostVoucher, only btnSavePost is hidden here. btnPost keeps its designer
            ' visibility.
            If UserPermissions.HasPermission(CurrentUser, "PostVoucher") Then
                btnPost.Visibility = BarItemVisibility.Always
            Else
                btnSavePost.Visibility = BarItemVisibility.Never
            End If

            If UserPermissions.HasPermission(CurrentUser, "UnPostVoucher") Then
                btnUnPost.Visibility = BarItemVisibility.Always
            End If

            If Not UserPermissions.HasPermission(CurrentUser, "fnVoucher_New") Then
                btnNew.Visibility = BarItemVisibility.Never
                btnDuplicate.Visibility = BarItemVisibility.Never
                btnReverse.Visibility = BarItemVisibility.Never
            End If

            If Not UserPermissions.HasPermission(CurrentUser, "fnVoucher_Modify") Then
                btnSave.Visibility = BarItemVisibility.Never
                btnSaveClose.Visibility = BarItemVisibility.Never
                btnSaveNew.Visibility = BarItemVisibility.Never
                btnPost.Visibility = BarItemVisibility.Never
                btnSavePost.Visibility = BarItemVisibility.Never
                ' NewVoucher and SetVhrStatus assign DocumentsReadOnly again later, so this value
                ' holds only until one of them runs.
                DocumentsCtrl1.DocumentsReadOnly = True
            End If

            'Fill the voucher type look up with all voucher type records
            ddlVhrType.FillLookup(Common.LookupTypeEnum.VhrType, False, "", True, True, -1, -1, "")

            'Fill the grid control currency lookup with look up values 
            ddlCurrency.FillLookup(Common.LookupTypeEnum.Currency, False, "", "", "LookupName")

            ' Fills the account-type lookup through a different FillLookup overload from the
            ' voucher-type call above.
            ddlAccountType.FillLookup(Common.LookupTypeEnum.AccountType, False, True, "", True, -1, -1, "")


            'format the Debit, Credit, Balance Text box for foreign currency Decimal display
            colDebit.FormatAsDecimal(False, True, -1)
            colCredit.FormatAsDecimal(False, True, -1)
            colLCDebit.FormatAsLCDecimal(False, True)
            colLCCredit.FormatAsLCDecimal(False, True)
            txtDebit.FormatAsLCDecimal(True, False)
            txtCredit.FormatAsLCDecimal(True, False)
            txtBalance.FormatAsLCDecimal(True, False)

            ' The three currency labels beside the debit, credit and balance totals all show the
            ' company's local currency code.
            lblCry1.Text = CurrentUser.CurrentCompany.LCCurrencyCode
            lblCry2.Text = lblCry1.Text
            lblCry3.Text = lblCry1.Text

            ' The local-currency column captions combine the localised word with the currency
            ' code. For example, "Credit" with code USD becomes "Credit (USD)".
            colLCCredit.Caption = $"{Res.GetRes("Credit", "")} ({CurrentUser.CurrentCompany.LCCurrencyCode})"
            colLCDebit.Caption = $"{Res.GetRes("Debit", "")} ({CurrentUser.CurrentCompany.LCCurrencyCode})"

            DocumentsCtrl1.RefName = "fnVoucher"
            dtpVhrDate.DateTime = Today
            dtpSourceDate.DateTime = Today
            dtpVhrDate.FormatAsDate()
            dtpSourceDate.FormatAsDate()

            'Call set theme color to initialize the theme color of controls.
            LoadDimensions()
            txtVhrNo.SetColor(Common.ThemeColorType.Key)
            dtpVhrDate.SetColor(Common.ThemeColorType.Date)
            ddlVhrType.SetColor(Common.ThemeColorType.Key)
            colDebit.SetColor(Common.ThemeColorType.AccentColor1)
            colCredit.SetColor(Common.ThemeColorType.AccentColor2)
            colCurrencyId.SetColor(Common.ThemeColorType.ReadOnly)
            colLCRateTrns.SetColor(Common.ThemeColorType.ReadOnly)
            colLCDebit.SetColor(Common.ThemeColorType.ReadOnly)
            colLCCredit.SetColor(Common.ThemeColorType.ReadOnly)
            colGLAccountNo.SetColor(Common.ThemeColorType.ReadOnly)

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the company's dimensions and appends one read-only, unbound string column per
    ''' dimension. Values come from grdView_CustomUnboundColumnData.
    ''' </summary>
    Private Sub LoadDimensions()
        Dim Dimensions As List(Of FDimension)
        Using WcfClient As New WCFReference.WCFServiceProvider
            Dimensions = WcfClient.channel.DimensionList(CurrentUser.CurrentCompany.CompanyId, False)
        End Using

        Dim colDim As GridColumn
        ' Dimension columns are placed from visible index 6 upward, one after another, in the
        ' order the service returns them.
        Dim ind As Integer = 6

        For Each [dim] In Dimensions
            ' Name and FieldName embed the DimensionId, for example "colDim4" and "Dim4". The
            ' unbound handler relies on this pattern to recover the id.
            colDim = New GridColumn With {.Name = "colDim" & [dim].DimensionId,
                                          .FieldName = "Dim" & [dim].DimensionId,
                                          .Caption = [dim].DimensionName,
                                          .UnboundType = UnboundColumnType.String,
                                          .Visible = True,
                                          .VisibleIndex = ind}

            colDim.OptionsColumn.AllowEdit = False
            colDim.SetColor(Common.ThemeColorType.Date)
            grdView.Columns.Add(colDim)
            ind = ind + 1
        Next


    End Sub

    ''' <summary>
    ''' Supplies the text for each dimension column cell. Rows are looked up in Vhr.VhrItems by
    ''' ListSourceRowIndex, so the grid's data source must be that same list.
    ''' </summary>
    Private Sub grdView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles grdView.CustomUnboundColumnData
        If ((Not Vhr Is Nothing) AndAlso (Not Vhr.VhrItems Is Nothing) AndAlso (Vhr.VhrItems.Count > 0)) Then

            ' Strips "Dim" from the field name and converts the rest to an integer. For example,
            ' "Dim4" gives 4.
            Dim dimId As Integer = e.Column.FieldName.Replace("Dim", "")
            Dim VhrItm As VoucherItem = Vhr.VhrItems(e.ListSourceRowIndex)
            ' If the line has no dimension with this id, e.Value is left unset and the cell stays
            ' empty.
            If (Not VhrItm.Dimensions Is Nothing AndAlso VhrItm.Dimensions.Exists(Function(d) d.DimensionId = dimId)) Then
                e.Value = VhrItm.Dimensions.Find(Function(d) d.DimensionId = dimId).ValueText
            End If
        End If
    End Sub

#End Region

#Region "Form Functions"

    ''' <summary>
    ''' Resets every field to a blank draft. A fresh Voucher with VhrId -1 is bound to the grid, and
    ''' DialogVoucher is cleared so a later save follows the normal close or new path.
    ''' </summary>
    Private Sub NewVoucher()
        SetMode(VhrMode.Saved)
        ' A new voucher defaults to voucher type 1.
        ddlVhrType.EditValue = 1
        Vhr = Nothing
        txtNote.Text = ""
        dtpVhrDate.EditValue = Today
        dtpSourceDate.EditValue = Today
        dtpVhrDate.FormatAsDate()
        dtpSourceDate.FormatAsDate()
        VhrId = -1
        txtAccountName.Text = ""
        txtDebit.Text = "0"
        txtCredit.Text = "0"
        txtBalance.Text = "0"
        txtVhrNo.Text = ""
        txtSourceNo.Text = ""
        ' VhrId -1 marks a voucher not yet stored. Load uses the same value to choose NewVoucher.
        Vhr = New Voucher With {.VhrId = -1}
        grdVhrItem.DataSource = Vhr.VhrItems
        grdVhrItem.RefreshDataSource()
        Vhr.PostDate = Today
        Vhr.VhrNo = ""
        DocumentsCtrl1.Clear()
        DialogVoucher = False
        ' Runs after the new Vhr exists, because SetVhrStatus reads Vhr.UserHasAccess.
        SetVhrStatus()
        ddlVhrType.Focus()
        chkIsSecured.Checked = False
        DocumentsCtrl1.DocumentsReadOnly = False

        'set current cell to the first visible column
        grdView.FocusedColumn = grdView.VisibleColumns(0)
    End Sub

    ''' <summary>
    ''' Fetches the voucher for VhrId and the current user. If the service returns Nothing, Vhr
    ''' stays Nothing and only a message is shown. Service errors are caught and shown.
    ''' </summary>
    Private Sub GetVoucher()

        Try
            'Create a new wcf service provider to access the wcf service
            Using WcfClient As New WCFReference.WCFServiceProvider
                'Call the wcf service provider method VhrRow and pass the selected voucher id and the user Id to get the record
                Vhr = WcfClient.channel.VhrRow(VhrId, CurrentUser.UserId)
                If Not Vhr Is Nothing Then
                    'Call the Bind voucher function to bind the selected voucher record to the form control
                    BindVoucher()

                    'Call the setmode sub to change the current mode to saved mode
                    SetMode(VhrMode.Saved)
                Else
                    XtraMessageBox.Show(Res.GetRes("InvalidVoucher", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End Using
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Copies Vhr into the form. The voucher type is set before the caption is built, so
    ''' ddlVhrType.Text already shows the type name in the window title.
    ''' </summary>
    Private Sub BindVoucher()
        Try
            If Not Vhr Is Nothing Then

                'Bind data source field in the wcf voucher object to the form control records
                VhrId = Vhr.VhrId
                ddlVhrType.EditValue = Vhr.VhrTypeId
                dtpVhrDate.EditValue = Vhr.VhrDate
                dtpSourceDate.EditValue = Vhr.SourceDate
                txtVhrNo.Text = Vhr.VhrNo
                Me.Text = $"{ddlVhrType.Text} [{Vhr.VhrNo}]"

                ' The fiscal period label is shown only when the voucher carries a period name.
                If Vhr.FiscalPeriodName = "" Then
                    lblFiscalPeriod.Visibility = BarItemVisibility.Never
                Else
                    lblFiscalPeriod.Visibility = BarItemVisibility.Always
                End If

                lblFiscalPeriod.Caption = Vhr.FiscalPeriodName

                chkIsSecured.Checked = Vhr.IsSecured
                txtNote.Text = Vhr.Note
                txtSourceNo.Text = Vhr.SourceNo

                'Call the set voucher status sub to apply the voucher status settings 

                SetVhrStatus()

                ' SetVhrStatus has already locked the grid and documents at this point when the
                ' user lacks access.
                RecordInfo = Vhr.RecordInfo

                'Bind the wcf voucher object "Vhr" to the voucher items grid control
                If Not Vhr.UserHasAccess Then
                    ' Without access, the lines and documents are cleared, DocumentsCtrl1.RefId is
                    ' set to -1, and totals are still recalculated before returning. The voucher's
                    ' items are never put in the grid.
                    grdVhrItem.DataSource = Nothing
                    grdVhrItem.RefreshDataSource()

                    'Clear the voucher documents
                    DocumentsCtrl1.RefId = -1
                    DocumentsCtrl1.Clear()

                    'Call the calculate Total Function to calculate the voucher debit, credit and balance
                    CalculateTotals()
                    Exit Sub
                End If

                grdVhrItem.DataSource = Vhr.VhrItems
                grdVhrItem.RefreshDataSource()

                'Load the voucher documents
                DocumentsCtrl1.RefId = Vhr.VhrId
                DocumentsCtrl1.BindData()

                'Call the calculate Total Function to calculate the voucher debit, credit and balance
                CalculateTotals()
            Else
                XtraMessageBox.Show(Res.GetRes("InvalidVoucher", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' The flags choose what follows a successful save. WithPost runs the posting checks, and
    ''' WithClose or AndNew then closes the form or starts a new voucher. A dialog voucher always
    ''' returns OK and closes, whatever the flags.
    ''' </summary>
    Private Sub Save(WithClose As Boolean, WithPost As Boolean, AndNew As Boolean)
        ' Records whether posting checks set IsPosted, so the catch block can revert it if the
        ' save does not complete.
        Dim PostFlagged As Boolean = False
        Try
            ' This counts only the items in VhrItems not flagged IsDeleted.
            If Vhr.VhrItems.Where(Function(i) Not i.IsDeleted).Count < 2 Then
                XtraMessageBox.Show(Res.GetRes("AddTwoLineAlert", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' A non-deleted line whose RefId is -1 has no account chosen. The first such line
            ' stops the save and is named in the message.
            For Each line In Vhr.VhrItems
                If Not line.IsDeleted AndAlso line.RefId = -1 Then
                    XtraMessageBox.Show(String.Format(Res.GetRes("LineHasNoGLAccount", ""), line.AccountName), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            Next

            ' Posting checks run in this order: not already posted, balanced, account-dimension
            ' rules, then fiscal period. The first failure shows its own message and stops the
            ' save.
            If WithPost Then

                'Check If Already posted 
                If Vhr.IsPosted Then
                    XtraMessageBox.Show(Res.GetRes("AlreadyPostedAlert", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                If Not IsBalanced() Then
                    XtraMessageBox.Show(Res.GetRes("UnbalancedVoucher", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                'Check if accounts dimensions are valid
                If Not IsValidADConditions() Then
                    Exit Sub
                End If

                ' For an open period, or a Hold or Closed period with a CLOSING source, this call
                ' sets Vhr.IsPosted to True.
                If Not IsValidFiscalPeriodStatus(True) Then
                    Exit Sub
                End If
                PostFlagged = Vhr.IsPosted
            End If

            ' Form values are written into Vhr only after every check has passed.
            Vhr.CompanyId = CurrentUser.CurrentCompany.CompanyId
            Vhr.VhrDate = dtpVhrDate.EditValue
            Vhr.SourceDate = dtpSourceDate.EditValue
            Vhr.Note = txtNote.Text
            Vhr.IsSecured = chkIsSecured.Checked
            Vhr.VhrTypeId = ddlVhrType.EditValue
            ' This runs only when the voucher is posted by this save, so a plain save of one posted
            ' earlier keeps its PostDate.
            If WithPost AndAlso Vhr.IsPosted Then Vhr.PostDate = Now

            Using WcfClient As New WCFReference.WCFServiceProvider
                'Call the save voucher function and pass the current voucher object to save the voucher record

                _VhrId = WcfClient.channel.VhrSave(Vhr)
                ' Once the service has saved, later errors such as in SaveDocs no longer undo the
                ' posted flag.
                PostFlagged = False
            End Using

            txtVhrNo.Text = Vhr.VhrNo
            Me.Text = $"{ddlVhrType.Text} [{Vhr.VhrNo}]"

            'Bind the wcf voucher object "Vhr" to the voucher items grid control
            grdVhrItem.DataSource = Vhr.VhrItems
            grdVhrItem.RefreshDataSource()

            SetMode(VhrMode.Saved)
            SetVhrStatus()

            ' Documents are saved against Vhr.VhrId after the voucher itself is stored.
            DocumentsCtrl1.SaveDocs(Vhr.VhrId, "", -1, Nothing)

            If DialogVoucher Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                If WithClose Then
                    Me.Close()
                ElseIf AndNew Then
                    NewVoucher()
                End If
            End If

        Catch ex As Exception
            ' Undoes the IsPosted value set by IsValidFiscalPeriodStatus when the failure happened
            ' before the service save returned.
            If PostFlagged Then Vhr.IsPosted = False
            SMessage.Show(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Checks each non-deleted line against its account-dimension rule. DimensionMandatory needs at
    ''' least one dimension, and DimensionsNotAllowed needs none (Nothing or an empty list both
    ''' pass). Other conditions pass unchecked. The first failing line is named and stops the check.
    ''' </summary>
    Private Function IsValidADConditions() As Boolean

        For Each line In Vhr.VhrItems
            If line.IsDeleted Then Continue For

            Select Case line.ADConditionId
                Case ADCondition.DimensionMandatory
                    If line.Dimensions Is Nothing OrElse line.Dimensions.Count = 0 Then
                        XtraMessageBox.Show(String.Format(Res.GetRes("DimensionRequired", ""), line.AccountName), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False
                    End If

                Case ADCondition.DimensionsNotAllowed
                    If Not line.Dimensions Is Nothing AndAlso line.Dimensions.Count > 0 Then
                        XtraMessageBox.Show(String.Format(Res.GetRes("DimensionsNotAllowed", ""), line.AccountName), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False
                    End If
            End Select

        Next

        Return True
    End Function

    ''' <summary>
    ''' Draft vouchers (or no voucher) get editable header fields, an editable grid with a new-item
    ''' row, and writable documents. Posted vouchers get the reverse, plus an UnPost button and the
    ''' post timestamp. An access check is then applied over either state.
    ''' </summary>
    Private Sub SetVhrStatus()
        If IsNothing(Vhr) OrElse Not Vhr.IsPosted Then
            btnUnPost.Enabled = False
            lblPosted.Caption = Res.GetRes("Draft", "")
            lblPosted.ImageIndex = 0

            dtpVhrDate.ReadOnly = False
            ddlVhrType.ReadOnly = False
            dtpSourceDate.ReadOnly = False
            txtNote.ReadOnly = False
            btnPost.Enabled = True
            grdView.OptionsBehavior.AllowAddRows = DefaultBoolean.True
            grdView.OptionsBehavior.AllowDeleteRows = DefaultBoolean.True
            grdView.OptionsBehavior.Editable = True
            grdView.OptionsView.NewItemRowPosition = NewItemRowPosition.Bottom
            DocumentsCtrl1.DocumentsReadOnly = False


        Else
            btnUnPost.Enabled = True
            ' Reads PostDate.Value, so a posted voucher must carry a PostDate. Save sets it to Now
            ' when it posts.
            lblPosted.Caption = $"{Res.GetRes("PostedOn", "")}: {Vhr.PostDate.Value.FormatAsDateTime}"
            lblPosted.ImageIndex = 1
            dtpVhrDate.ReadOnly = True
            ddlVhrType.ReadOnly = True
            dtpSourceDate.ReadOnly = True
            txtNote.ReadOnly = True
            btnPost.Enabled = False

            grdView.OptionsBehavior.AllowAddRows = DefaultBoolean.False
            grdView.OptionsBehavior.AllowDeleteRows = DefaultBoolean.False
            grdView.OptionsBehavior.Editable = False
            grdView.OptionsView.NewItemRowPosition = NewItemRowPosition.None
            DocumentsCtrl1.DocumentsReadOnly = True

        End If

        ' Lacking access locks the grid and documents even on a draft, overriding the branch
        ' above.
        If Not Vhr.UserHasAccess Then
            lblSecured.Visibility = BarItemVisibility.Always

            grdView.OptionsBehavior.AllowAddRows = DefaultBoolean.False
            grdView.OptionsBehavior.AllowDeleteRows = DefaultBoolean.False
            grdView.OptionsBehavior.Editable = False
            grdView.OptionsView.NewItemRowPosition = NewItemRowPosition.None
            DocumentsCtrl1.DocumentsReadOnly = True
            chkIsSecured.ReadOnly = True
            txtNote.SetColor(Common.ThemeColorType.ReadOnly)
        Else
            lblSecured.Visibility = BarItemVisibility.Never
            txtNote.SetColor(Common.ThemeColorType.Standard)
            chkIsSecured.ReadOnly = False
        End If

    End Sub

    ''' <summary>
    ''' Reads the balance figure from the text box rather than recomputing it from the lines. Any
    ''' nonzero amount, even 0.01 or -0.01, counts as unbalanced.
    ''' </summary>
    Private Function IsBalanced() As Boolean
        If CDec(txtBalance.EditValue) <> 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Asks the service for the status of the period containing the voucher date. Service status -2
    ''' means several periods match and -1 means none. Open accepts the voucher. Hold and Closed
    ''' accept it only for CLOSING-source vouchers. When accepted, Vhr.IsPosted is set to the
    ''' argument. A status matching no case returns True without touching IsPosted. If the call
    ''' throws, the error is shown and the function returns False by default.
    ''' </summary>
    Private Function IsValidFiscalPeriodStatus(IsPosted As Boolean) As Boolean
        Try
            Dim FiscalPeriodStatus As Integer = -2
            Using WcfClient As New WCFReference.WCFServiceProvider
                FiscalPeriodStatus = WcfClient.channel.FiscalPeriodStatus(CurrentUser.CurrentCompany.CompanyId, dtpVhrDate.DateTime)
            End Using

            'Case Choose Status
            Select Case FiscalPeriodStatus
                Case -2
                    XtraMessageBox.Show("Multiple fiscal periods found!", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False

                Case -1
                    XtraMessageBox.Show(Res.GetRes("NoFiscalPeriod", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False

                Case FiscalPeriodStatusEnum.Open
                    Vhr.IsPosted = IsPosted

                Case FiscalPeriodStatusEnum.Hold
                    If Vhr.SourceName <> "CLOSING" Then
                        XtraMessageBox.Show(Res.GetRes("HoldFiscalPeriod", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False
                    Else
                        Vhr.IsPosted = IsPosted
                    End If

                Case FiscalPeriodStatusEnum.Closed
                    'check if not closing
                    If Vhr.SourceName <> "CLOSING" Then
                        XtraMessageBox.Show(Res.GetRes("ClosedFiscalPeriod", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False
                    Else
                        Vhr.IsPosted = IsPosted
                    End If

            End Select

            Return True

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Function

#End Region

#Region "Toolbar Button Events"

    ''' <summary>
    ''' Each toolbar handler only picks the Save flags. btnPost and btnSavePost both call
    ''' Save(False, True, False).
    ''' </summary>
    Private Sub btnNew_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNew.ItemClick
        NewVoucher()
    End Sub

    Private Sub btnSave_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSave.ItemClick
        Save(False, False, False)
    End Sub

    Private Sub btnPost_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPost.ItemClick
        Save(False, True, False)
    End Sub

    Private Sub btnSaveClose_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSaveClose.ItemClick
        Save(True, False, False)
    End Sub

    Private Sub btnSaveNew_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSaveNew.ItemClick
        Save(False, False, True)
    End Sub

    Private Sub btnSavePost_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSavePost.ItemClick
        Save(False, True, False)
    End Sub

#End Region

End Class

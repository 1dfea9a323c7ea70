<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PaymentFrm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.tabInvoices = New DevExpress.XtraTab.XtraTabPage()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.lblPaymentNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtPaymentNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblPaymentDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpPaymentDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblParty = New DevExpress.XtraEditors.LabelControl()
        Me.qbParty = New LORSAZO.QBrowseFieldCtrl()
        Me.lblBankAccount = New DevExpress.XtraEditors.LabelControl()
        Me.qbBankAccount = New LORSAZO.QBrowseFieldCtrl()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.ddlCurrency = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblAmount = New DevExpress.XtraEditors.LabelControl()
        Me.txtAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.lblPaymentMethod = New DevExpress.XtraEditors.LabelControl()
        Me.ddlPaymentMethod = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblChequeNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtChequeNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblChequeDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpChequeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblChequeBank = New DevExpress.XtraEditors.LabelControl()
        Me.txtChequeBank = New DevExpress.XtraEditors.TextEdit()
        Me.lblNote = New DevExpress.XtraEditors.LabelControl()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.btnInvoices = New DevExpress.XtraEditors.SimpleButton()
        Me.grdInvoices = New DevExpress.XtraGrid.GridControl()
        Me.grdvInvoices = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colInvoiceNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.tabInvoices.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(461, 410)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabInvoices})
        Me.tabGeneral.Controls.Add(Me.lblPaymentNo)
        Me.tabGeneral.Controls.Add(Me.txtPaymentNo)
        Me.tabGeneral.Controls.Add(Me.lblPaymentDate)
        Me.tabGeneral.Controls.Add(Me.dtpPaymentDate)
        Me.tabGeneral.Controls.Add(Me.lblParty)
        Me.tabGeneral.Controls.Add(Me.qbParty)
        Me.tabGeneral.Controls.Add(Me.lblBankAccount)
        Me.tabGeneral.Controls.Add(Me.qbBankAccount)
        Me.tabGeneral.Controls.Add(Me.lblCurrency)
        Me.tabGeneral.Controls.Add(Me.ddlCurrency)
        Me.tabGeneral.Controls.Add(Me.lblAmount)
        Me.tabGeneral.Controls.Add(Me.txtAmount)
        Me.tabGeneral.Controls.Add(Me.lblPaymentMethod)
        Me.tabGeneral.Controls.Add(Me.ddlPaymentMethod)
        Me.tabGeneral.Controls.Add(Me.lblChequeNo)
        Me.tabGeneral.Controls.Add(Me.txtChequeNo)
        Me.tabGeneral.Controls.Add(Me.lblChequeDate)
        Me.tabGeneral.Controls.Add(Me.dtpChequeDate)
        Me.tabGeneral.Controls.Add(Me.lblChequeBank)
        Me.tabGeneral.Controls.Add(Me.txtChequeBank)
        Me.tabGeneral.Controls.Add(Me.lblNote)
        Me.tabGeneral.Controls.Add(Me.txtNote)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(455, 382)
        Me.tabGeneral.Text = "General"
        Me.lblPaymentNo.Location = New System.Drawing.Point(10, 17)
        Me.lblPaymentNo.Name = "lblPaymentNo"
        Me.lblPaymentNo.Text = "Payment No:"
        Me.txtPaymentNo.Location = New System.Drawing.Point(120, 14)
        Me.txtPaymentNo.Name = "txtPaymentNo"
        Me.txtPaymentNo.Size = New System.Drawing.Size(320, 20)
        Me.txtPaymentNo.TabIndex = 1
        Me.txtPaymentNo.Properties.ReadOnly = True
        Me.lblPaymentDate.Location = New System.Drawing.Point(10, 47)
        Me.lblPaymentDate.Name = "lblPaymentDate"
        Me.lblPaymentDate.Text = "Payment Date:"
        Me.dtpPaymentDate.Location = New System.Drawing.Point(120, 44)
        Me.dtpPaymentDate.Name = "dtpPaymentDate"
        Me.dtpPaymentDate.Size = New System.Drawing.Size(320, 20)
        Me.dtpPaymentDate.TabIndex = 2
        Me.lblParty.Location = New System.Drawing.Point(10, 77)
        Me.lblParty.Name = "lblParty"
        Me.lblParty.Text = "Customer:"
        Me.qbParty.Location = New System.Drawing.Point(120, 74)
        Me.qbParty.Name = "qbParty"
        Me.qbParty.Size = New System.Drawing.Size(320, 20)
        Me.qbParty.TabIndex = 3
        Me.qbParty.EditValue = CType(-1, Long)
        Me.qbParty.QBType = LORSAZO.Model.Common.ListType.Customer
        Me.qbParty.QBView = LORSAZO.QuickBrowseView.ListView
        Me.lblBankAccount.Location = New System.Drawing.Point(10, 107)
        Me.lblBankAccount.Name = "lblBankAccount"
        Me.lblBankAccount.Text = "Bank Account:"
        Me.qbBankAccount.Location = New System.Drawing.Point(120, 104)
        Me.qbBankAccount.Name = "qbBankAccount"
        Me.qbBankAccount.Size = New System.Drawing.Size(320, 20)
        Me.qbBankAccount.TabIndex = 4
        Me.qbBankAccount.EditValue = CType(-1, Long)
        Me.qbBankAccount.QBType = LORSAZO.Model.Common.ListType.FinBanks
        Me.qbBankAccount.QBView = LORSAZO.QuickBrowseView.ListView
        Me.lblCurrency.Location = New System.Drawing.Point(10, 137)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Text = "Currency:"
        Me.ddlCurrency.Location = New System.Drawing.Point(120, 134)
        Me.ddlCurrency.Name = "ddlCurrency"
        Me.ddlCurrency.Size = New System.Drawing.Size(320, 20)
        Me.ddlCurrency.TabIndex = 5
        Me.ddlCurrency.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlCurrency.Properties.NullText = ""
        Me.ddlCurrency.Properties.ShowHeader = False
        Me.lblAmount.Location = New System.Drawing.Point(10, 167)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Text = "Amount:"
        Me.txtAmount.Location = New System.Drawing.Point(120, 164)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(320, 20)
        Me.txtAmount.TabIndex = 6
        Me.lblPaymentMethod.Location = New System.Drawing.Point(10, 197)
        Me.lblPaymentMethod.Name = "lblPaymentMethod"
        Me.lblPaymentMethod.Text = "Payment Method:"
        Me.ddlPaymentMethod.Location = New System.Drawing.Point(120, 194)
        Me.ddlPaymentMethod.Name = "ddlPaymentMethod"
        Me.ddlPaymentMethod.Size = New System.Drawing.Size(320, 20)
        Me.ddlPaymentMethod.TabIndex = 7
        Me.ddlPaymentMethod.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlPaymentMethod.Properties.NullText = ""
        Me.ddlPaymentMethod.Properties.ShowHeader = False
        Me.lblChequeNo.Location = New System.Drawing.Point(10, 227)
        Me.lblChequeNo.Name = "lblChequeNo"
        Me.lblChequeNo.Text = "Cheque No:"
        Me.txtChequeNo.Location = New System.Drawing.Point(120, 224)
        Me.txtChequeNo.Name = "txtChequeNo"
        Me.txtChequeNo.Size = New System.Drawing.Size(320, 20)
        Me.txtChequeNo.TabIndex = 8
        Me.lblChequeDate.Location = New System.Drawing.Point(10, 257)
        Me.lblChequeDate.Name = "lblChequeDate"
        Me.lblChequeDate.Text = "Due Date:"
        Me.dtpChequeDate.Location = New System.Drawing.Point(120, 254)
        Me.dtpChequeDate.Name = "dtpChequeDate"
        Me.dtpChequeDate.Size = New System.Drawing.Size(320, 20)
        Me.dtpChequeDate.TabIndex = 9
        Me.lblChequeBank.Location = New System.Drawing.Point(10, 287)
        Me.lblChequeBank.Name = "lblChequeBank"
        Me.lblChequeBank.Text = "Bank:"
        Me.txtChequeBank.Location = New System.Drawing.Point(120, 284)
        Me.txtChequeBank.Name = "txtChequeBank"
        Me.txtChequeBank.Size = New System.Drawing.Size(320, 20)
        Me.txtChequeBank.TabIndex = 10
        Me.lblNote.Location = New System.Drawing.Point(10, 317)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Text = "Note:"
        Me.txtNote.Location = New System.Drawing.Point(120, 314)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(320, 50)
        Me.txtNote.TabIndex = 11
        Me.tabInvoices.Controls.Add(Me.btnInvoices)
        Me.tabInvoices.Controls.Add(Me.grdInvoices)
        Me.tabInvoices.Name = "tabInvoices"
        Me.tabInvoices.Size = New System.Drawing.Size(455, 382)
        Me.tabInvoices.Text = "Invoices"
        Me.btnInvoices.Location = New System.Drawing.Point(10, 10)
        Me.btnInvoices.Name = "btnInvoices"
        Me.btnInvoices.Size = New System.Drawing.Size(160, 23)
        Me.btnInvoices.TabIndex = 0
        Me.btnInvoices.Text = "Outstanding Invoices"
        Me.grdInvoices.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdInvoices.Location = New System.Drawing.Point(10, 40)
        Me.grdInvoices.MainView = Me.grdvInvoices
        Me.grdInvoices.Name = "grdInvoices"
        Me.grdInvoices.Size = New System.Drawing.Size(435, 330)
        Me.grdInvoices.TabIndex = 1
        Me.grdInvoices.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvInvoices})
        Me.grdvInvoices.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colInvoiceNo, Me.colInvoiceAmount})
        Me.grdvInvoices.GridControl = Me.grdInvoices
        Me.grdvInvoices.Name = "grdvInvoices"
        Me.grdvInvoices.OptionsView.ShowGroupPanel = False
        Me.colInvoiceNo.Caption = "Invoice No"
        Me.colInvoiceNo.FieldName = "InvoiceNo"
        Me.colInvoiceNo.Name = "colInvoiceNo"
        Me.colInvoiceNo.OptionsColumn.AllowEdit = False
        Me.colInvoiceNo.Visible = True
        Me.colInvoiceNo.VisibleIndex = 0
        Me.colInvoiceAmount.Caption = "Amount"
        Me.colInvoiceAmount.FieldName = "LCAmount"
        Me.colInvoiceAmount.Name = "colInvoiceAmount"
        Me.colInvoiceAmount.Visible = True
        Me.colInvoiceAmount.VisibleIndex = 1
        Me.err.ContainerControl = Me
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(471, 480)
        Me.DetailsBarCtl1.TabIndex = 9
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(471, 480)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "PaymentFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Payment"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        Me.tabInvoices.ResumeLayout(False)
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabInvoices As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents lblPaymentNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPaymentNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPaymentDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpPaymentDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblParty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbParty As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblBankAccount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbBankAccount As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlCurrency As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblPaymentMethod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlPaymentMethod As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblChequeNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtChequeNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblChequeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpChequeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblChequeBank As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtChequeBank As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnInvoices As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdInvoices As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvInvoices As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colInvoiceNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceAmount As DevExpress.XtraGrid.Columns.GridColumn
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class POSInvoiceFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.txtPaymentTotal = New DevExpress.XtraEditors.CalcEdit()
        Me.txtPaymentSubTotal = New DevExpress.XtraEditors.CalcEdit()
        Me.txtChange = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblChange = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.grdPayments = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPaymentMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaymentNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblInvoiceNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtInvoiceNo = New DevExpress.XtraEditors.TextEdit()
        Me.qbCustomer = New LORSAZO.QBrowseFieldCtrl()
        Me.txtTotal = New DevExpress.XtraEditors.CalcEdit()
        Me.txtSubTotal = New DevExpress.XtraEditors.CalcEdit()
        Me.txtDiscount = New DevExpress.XtraEditors.CalcEdit()
        Me.grdItems = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProductName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmpName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnitPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLineTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblSubTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblDiscount = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblCustomer = New DevExpress.XtraEditors.LabelControl()
        Me.dtpInvoiceDate = New DevExpress.XtraEditors.DateEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.tabDelivery = New DevExpress.XtraTab.XtraTabPage()
        Me.rdoOrderType = New DevExpress.XtraEditors.RadioGroup()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.lblNote = New DevExpress.XtraEditors.LabelControl()
        Me.lblAgent = New DevExpress.XtraEditors.LabelControl()
        Me.lblArea = New DevExpress.XtraEditors.LabelControl()
        Me.dtpOrderDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblAddress = New DevExpress.XtraEditors.LabelControl()
        Me.lblOrderDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblSlot = New DevExpress.XtraEditors.LabelControl()
        Me.lblOrderNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtOrderNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.ddlStatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.txtArea = New DevExpress.XtraEditors.TextEdit()
        Me.txtSlot = New DevExpress.XtraEditors.TextEdit()
        Me.txtAgent = New DevExpress.XtraEditors.TextEdit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtPaymentTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaymentSubTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiscount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInvoiceDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInvoiceDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDelivery.SuspendLayout()
        CType(Me.rdoOrderType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpOrderDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpOrderDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrderNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSlot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAgent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(546, 454)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabDelivery})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.rdoOrderType)
        Me.tabGeneral.Controls.Add(Me.txtPaymentTotal)
        Me.tabGeneral.Controls.Add(Me.txtPaymentSubTotal)
        Me.tabGeneral.Controls.Add(Me.txtChange)
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Controls.Add(Me.lblChange)
        Me.tabGeneral.Controls.Add(Me.LabelControl2)
        Me.tabGeneral.Controls.Add(Me.grdPayments)
        Me.tabGeneral.Controls.Add(Me.lblInvoiceNo)
        Me.tabGeneral.Controls.Add(Me.txtInvoiceNo)
        Me.tabGeneral.Controls.Add(Me.qbCustomer)
        Me.tabGeneral.Controls.Add(Me.txtTotal)
        Me.tabGeneral.Controls.Add(Me.txtSubTotal)
        Me.tabGeneral.Controls.Add(Me.txtDiscount)
        Me.tabGeneral.Controls.Add(Me.grdItems)
        Me.tabGeneral.Controls.Add(Me.lblSubTotal)
        Me.tabGeneral.Controls.Add(Me.lblDiscount)
        Me.tabGeneral.Controls.Add(Me.lblTotal)
        Me.tabGeneral.Controls.Add(Me.lblDate)
        Me.tabGeneral.Controls.Add(Me.lblCustomer)
        Me.tabGeneral.Controls.Add(Me.dtpInvoiceDate)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(540, 426)
        Me.tabGeneral.Text = "General"
        '
        'txtPaymentTotal
        '
        Me.txtPaymentTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtPaymentTotal.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPaymentTotal.Location = New System.Drawing.Point(428, 399)
        Me.txtPaymentTotal.Name = "txtPaymentTotal"
        Me.txtPaymentTotal.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtPaymentTotal.Properties.Appearance.Options.UseForeColor = True
        Me.txtPaymentTotal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtPaymentTotal.Properties.Precision = 3
        Me.txtPaymentTotal.Properties.ReadOnly = True
        Me.txtPaymentTotal.Size = New System.Drawing.Size(106, 20)
        Me.txtPaymentTotal.TabIndex = 45
        '
        'txtPaymentSubTotal
        '
        Me.txtPaymentSubTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtPaymentSubTotal.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPaymentSubTotal.Location = New System.Drawing.Point(59, 399)
        Me.txtPaymentSubTotal.Name = "txtPaymentSubTotal"
        Me.txtPaymentSubTotal.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtPaymentSubTotal.Properties.Appearance.Options.UseForeColor = True
        Me.txtPaymentSubTotal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtPaymentSubTotal.Properties.Precision = 3
        Me.txtPaymentSubTotal.Properties.ReadOnly = True
        Me.txtPaymentSubTotal.Size = New System.Drawing.Size(106, 20)
        Me.txtPaymentSubTotal.TabIndex = 44
        '
        'txtChange
        '
        Me.txtChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtChange.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtChange.Location = New System.Drawing.Point(253, 399)
        Me.txtChange.Name = "txtChange"
        Me.txtChange.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.txtChange.Properties.Appearance.Options.UseForeColor = True
        Me.txtChange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtChange.Properties.MaskSettings.Set("mask", "n3")
        Me.txtChange.Properties.Precision = 3
        Me.txtChange.Properties.ReadOnly = True
        Me.txtChange.Size = New System.Drawing.Size(106, 20)
        Me.txtChange.TabIndex = 43
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Location = New System.Drawing.Point(6, 402)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl1.TabIndex = 40
        Me.LabelControl1.Text = "Sub Total:"
        '
        'lblChange
        '
        Me.lblChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblChange.Location = New System.Drawing.Point(202, 402)
        Me.lblChange.Name = "lblChange"
        Me.lblChange.Size = New System.Drawing.Size(41, 13)
        Me.lblChange.TabIndex = 41
        Me.lblChange.Text = "Change:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Location = New System.Drawing.Point(389, 402)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl2.TabIndex = 42
        Me.LabelControl2.Text = "Total:"
        '
        'grdPayments
        '
        Me.grdPayments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdPayments.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdPayments.Location = New System.Drawing.Point(7, 301)
        Me.grdPayments.MainView = Me.GridView2
        Me.grdPayments.Name = "grdPayments"
        Me.grdPayments.Size = New System.Drawing.Size(528, 92)
        Me.grdPayments.TabIndex = 37
        Me.grdPayments.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPaymentMethod, Me.colPaymentNotes, Me.colAmount})
        Me.GridView2.GridControl = Me.grdPayments
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'colPaymentMethod
        '
        Me.colPaymentMethod.Caption = "Payment Method"
        Me.colPaymentMethod.FieldName = "PaymentMethodName"
        Me.colPaymentMethod.Name = "colPaymentMethod"
        Me.colPaymentMethod.Visible = True
        Me.colPaymentMethod.VisibleIndex = 0
        Me.colPaymentMethod.Width = 115
        '
        'colPaymentNotes
        '
        Me.colPaymentNotes.Caption = "Notes"
        Me.colPaymentNotes.FieldName = "Notes"
        Me.colPaymentNotes.Name = "colPaymentNotes"
        Me.colPaymentNotes.Visible = True
        Me.colPaymentNotes.VisibleIndex = 1
        Me.colPaymentNotes.Width = 192
        '
        'colAmount
        '
        Me.colAmount.Caption = "Amount"
        Me.colAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.OptionsColumn.AllowEdit = False
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 2
        Me.colAmount.Width = 64
        '
        'lblInvoiceNo
        '
        Me.lblInvoiceNo.Location = New System.Drawing.Point(394, 9)
        Me.lblInvoiceNo.Name = "lblInvoiceNo"
        Me.lblInvoiceNo.Size = New System.Drawing.Size(50, 13)
        Me.lblInvoiceNo.TabIndex = 36
        Me.lblInvoiceNo.Text = "Invoice #:"
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.Location = New System.Drawing.Point(457, 5)
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Properties.ReadOnly = True
        Me.txtInvoiceNo.Size = New System.Drawing.Size(78, 20)
        Me.txtInvoiceNo.TabIndex = 35
        '
        'qbCustomer
        '
        Me.qbCustomer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbCustomer.EditValue = -1
        Me.qbCustomer.Location = New System.Drawing.Point(70, 6)
        Me.qbCustomer.Name = "qbCustomer"
        Me.qbCustomer.QBActiveOnly = True
        Me.qbCustomer.QBEnabled = True
        Me.qbCustomer.QBParam1 = -1
        Me.qbCustomer.QBParam2 = -1
        Me.qbCustomer.QBText = ""
        Me.qbCustomer.QBType = LORSAZO.Model.Common.ListType.Customers
        Me.qbCustomer.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbCustomer.Size = New System.Drawing.Size(262, 20)
        Me.qbCustomer.TabIndex = 34
        Me.qbCustomer.TextFontSize = 8.25!
        '
        'txtTotal
        '
        Me.txtTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotal.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotal.Location = New System.Drawing.Point(428, 275)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtTotal.Properties.Appearance.Options.UseForeColor = True
        Me.txtTotal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtTotal.Properties.Precision = 3
        Me.txtTotal.Properties.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(106, 20)
        Me.txtTotal.TabIndex = 33
        '
        'txtSubTotal
        '
        Me.txtSubTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSubTotal.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSubTotal.Location = New System.Drawing.Point(59, 275)
        Me.txtSubTotal.Name = "txtSubTotal"
        Me.txtSubTotal.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtSubTotal.Properties.Appearance.Options.UseForeColor = True
        Me.txtSubTotal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtSubTotal.Properties.Precision = 3
        Me.txtSubTotal.Properties.ReadOnly = True
        Me.txtSubTotal.Size = New System.Drawing.Size(106, 20)
        Me.txtSubTotal.TabIndex = 32
        '
        'txtDiscount
        '
        Me.txtDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDiscount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDiscount.Location = New System.Drawing.Point(253, 275)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.txtDiscount.Properties.Appearance.Options.UseForeColor = True
        Me.txtDiscount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtDiscount.Properties.Mask.EditMask = "n3"
        Me.txtDiscount.Properties.Precision = 3
        Me.txtDiscount.Properties.ReadOnly = True
        Me.txtDiscount.Size = New System.Drawing.Size(106, 20)
        Me.txtDiscount.TabIndex = 31
        '
        'grdItems
        '
        Me.grdItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdItems.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdItems.Location = New System.Drawing.Point(6, 57)
        Me.grdItems.MainView = Me.GridView1
        Me.grdItems.Name = "grdItems"
        Me.grdItems.Size = New System.Drawing.Size(529, 212)
        Me.grdItems.TabIndex = 27
        Me.grdItems.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProductName, Me.colEmpName, Me.colNotes, Me.colUnitPrice, Me.colQuantity, Me.colLineTotal})
        Me.GridView1.GridControl = Me.grdItems
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colProductName
        '
        Me.colProductName.Caption = "Description"
        Me.colProductName.FieldName = "ProductName"
        Me.colProductName.Name = "colProductName"
        Me.colProductName.OptionsColumn.AllowEdit = False
        Me.colProductName.Visible = True
        Me.colProductName.VisibleIndex = 0
        Me.colProductName.Width = 68
        '
        'colEmpName
        '
        Me.colEmpName.Caption = "Resource"
        Me.colEmpName.FieldName = "EmpName"
        Me.colEmpName.Name = "colEmpName"
        Me.colEmpName.Visible = True
        Me.colEmpName.VisibleIndex = 1
        Me.colEmpName.Width = 92
        '
        'colNotes
        '
        Me.colNotes.Caption = "Notes"
        Me.colNotes.FieldName = "Notes"
        Me.colNotes.Name = "colNotes"
        Me.colNotes.Visible = True
        Me.colNotes.VisibleIndex = 2
        Me.colNotes.Width = 104
        '
        'colUnitPrice
        '
        Me.colUnitPrice.Caption = "Price"
        Me.colUnitPrice.FieldName = "UnitPrice"
        Me.colUnitPrice.Name = "colUnitPrice"
        Me.colUnitPrice.OptionsColumn.AllowEdit = False
        Me.colUnitPrice.Visible = True
        Me.colUnitPrice.VisibleIndex = 3
        Me.colUnitPrice.Width = 50
        '
        'colQuantity
        '
        Me.colQuantity.Caption = "QTY"
        Me.colQuantity.FieldName = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 4
        Me.colQuantity.Width = 42
        '
        'colLineTotal
        '
        Me.colLineTotal.Caption = "Total"
        Me.colLineTotal.FieldName = "LineTotal"
        Me.colLineTotal.Name = "colLineTotal"
        Me.colLineTotal.OptionsColumn.AllowEdit = False
        Me.colLineTotal.Visible = True
        Me.colLineTotal.VisibleIndex = 5
        Me.colLineTotal.Width = 69
        '
        'lblSubTotal
        '
        Me.lblSubTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSubTotal.Location = New System.Drawing.Point(4, 278)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Size = New System.Drawing.Size(49, 13)
        Me.lblSubTotal.TabIndex = 28
        Me.lblSubTotal.Text = "Sub Total:"
        '
        'lblDiscount
        '
        Me.lblDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDiscount.Location = New System.Drawing.Point(202, 278)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Size = New System.Drawing.Size(45, 13)
        Me.lblDiscount.TabIndex = 29
        Me.lblDiscount.Text = "Discount:"
        '
        'lblTotal
        '
        Me.lblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotal.Location = New System.Drawing.Point(389, 278)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(28, 13)
        Me.lblTotal.TabIndex = 30
        Me.lblTotal.Text = "Total:"
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(356, 34)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(27, 13)
        Me.lblDate.TabIndex = 26
        Me.lblDate.Text = "Date:"
        '
        'lblCustomer
        '
        Me.lblCustomer.Location = New System.Drawing.Point(7, 9)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(50, 13)
        Me.lblCustomer.TabIndex = 24
        Me.lblCustomer.Text = "Customer:"
        '
        'dtpInvoiceDate
        '
        Me.dtpInvoiceDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpInvoiceDate.EditValue = Nothing
        Me.dtpInvoiceDate.Location = New System.Drawing.Point(389, 31)
        Me.dtpInvoiceDate.Name = "dtpInvoiceDate"
        Me.dtpInvoiceDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInvoiceDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInvoiceDate.Properties.DisplayFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpInvoiceDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpInvoiceDate.Properties.EditFormat.FormatString = "dd/MMM/yyyy"
        Me.dtpInvoiceDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpInvoiceDate.Properties.Mask.EditMask = "dd/MMM/yyyy"
        Me.dtpInvoiceDate.Size = New System.Drawing.Size(146, 20)
        Me.dtpInvoiceDate.TabIndex = 25
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.AskToPrintAfterPost = True
        Me.DetailsBarCtl1.CancelButton = False
        Me.DetailsBarCtl1.CurrentListControl = Nothing
        Me.DetailsBarCtl1.CurrentTreeListControl = Nothing
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.DuplicateButton = False
        Me.DetailsBarCtl1.IsDeleted = False
        Me.DetailsBarCtl1.ListName = Nothing
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = True
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(552, 517)
        Me.DetailsBarCtl1.TabIndex = 2
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'tabDelivery
        '
        Me.tabDelivery.Controls.Add(Me.txtAgent)
        Me.tabDelivery.Controls.Add(Me.txtSlot)
        Me.tabDelivery.Controls.Add(Me.txtArea)
        Me.tabDelivery.Controls.Add(Me.txtNote)
        Me.tabDelivery.Controls.Add(Me.lblNote)
        Me.tabDelivery.Controls.Add(Me.lblAgent)
        Me.tabDelivery.Controls.Add(Me.lblArea)
        Me.tabDelivery.Controls.Add(Me.dtpOrderDate)
        Me.tabDelivery.Controls.Add(Me.lblAddress)
        Me.tabDelivery.Controls.Add(Me.lblOrderDate)
        Me.tabDelivery.Controls.Add(Me.lblSlot)
        Me.tabDelivery.Controls.Add(Me.lblOrderNo)
        Me.tabDelivery.Controls.Add(Me.txtOrderNo)
        Me.tabDelivery.Controls.Add(Me.txtAddress)
        Me.tabDelivery.Controls.Add(Me.ddlStatus)
        Me.tabDelivery.Controls.Add(Me.lblStatus)
        Me.tabDelivery.Name = "tabDelivery"
        Me.tabDelivery.Size = New System.Drawing.Size(540, 426)
        Me.tabDelivery.Text = "Delivery Info"
        '
        'rdoOrderType
        '
        Me.rdoOrderType.Location = New System.Drawing.Point(70, 30)
        Me.rdoOrderType.Name = "rdoOrderType"
        Me.rdoOrderType.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.rdoOrderType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Pick Up"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Drive Thru"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Delivery")})
        Me.rdoOrderType.Size = New System.Drawing.Size(247, 20)
        Me.rdoOrderType.TabIndex = 46
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(315, 108)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(217, 134)
        Me.txtNote.TabIndex = 32
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(315, 89)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(27, 13)
        Me.lblNote.TabIndex = 41
        Me.lblNote.Text = "Note:"
        '
        'lblAgent
        '
        Me.lblAgent.Location = New System.Drawing.Point(7, 64)
        Me.lblAgent.Name = "lblAgent"
        Me.lblAgent.Size = New System.Drawing.Size(33, 13)
        Me.lblAgent.TabIndex = 37
        Me.lblAgent.Text = "Agent:"
        '
        'lblArea
        '
        Me.lblArea.Location = New System.Drawing.Point(7, 12)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(27, 13)
        Me.lblArea.TabIndex = 38
        Me.lblArea.Text = "Area:"
        '
        'dtpOrderDate
        '
        Me.dtpOrderDate.EditValue = Nothing
        Me.dtpOrderDate.Location = New System.Drawing.Point(418, 35)
        Me.dtpOrderDate.Name = "dtpOrderDate"
        Me.dtpOrderDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpOrderDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpOrderDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpOrderDate.Properties.ReadOnly = True
        Me.dtpOrderDate.Size = New System.Drawing.Size(114, 20)
        Me.dtpOrderDate.TabIndex = 25
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(7, 89)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(43, 13)
        Me.lblAddress.TabIndex = 39
        Me.lblAddress.Text = "Address:"
        '
        'lblOrderDate
        '
        Me.lblOrderDate.Location = New System.Drawing.Point(315, 38)
        Me.lblOrderDate.Name = "lblOrderDate"
        Me.lblOrderDate.Size = New System.Drawing.Size(58, 13)
        Me.lblOrderDate.TabIndex = 35
        Me.lblOrderDate.Text = "Order Date:"
        '
        'lblSlot
        '
        Me.lblSlot.Location = New System.Drawing.Point(7, 38)
        Me.lblSlot.Name = "lblSlot"
        Me.lblSlot.Size = New System.Drawing.Size(22, 13)
        Me.lblSlot.TabIndex = 40
        Me.lblSlot.Text = "Slot:"
        '
        'lblOrderNo
        '
        Me.lblOrderNo.Location = New System.Drawing.Point(315, 12)
        Me.lblOrderNo.Name = "lblOrderNo"
        Me.lblOrderNo.Size = New System.Drawing.Size(43, 13)
        Me.lblOrderNo.TabIndex = 33
        Me.lblOrderNo.Text = "Order #:"
        '
        'txtOrderNo
        '
        Me.txtOrderNo.Location = New System.Drawing.Point(418, 9)
        Me.txtOrderNo.Name = "txtOrderNo"
        Me.txtOrderNo.Properties.ReadOnly = True
        Me.txtOrderNo.Size = New System.Drawing.Size(114, 20)
        Me.txtOrderNo.TabIndex = 30
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(75, 87)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(217, 155)
        Me.txtAddress.TabIndex = 29
        '
        'ddlStatus
        '
        Me.ddlStatus.Location = New System.Drawing.Point(418, 61)
        Me.ddlStatus.Name = "ddlStatus"
        Me.ddlStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlStatus.Properties.PopupSizeable = True
        Me.ddlStatus.Properties.ReadOnly = True
        Me.ddlStatus.Size = New System.Drawing.Size(114, 20)
        Me.ddlStatus.TabIndex = 31
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(315, 66)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(35, 13)
        Me.lblStatus.TabIndex = 36
        Me.lblStatus.Text = "Status:"
        '
        'txtArea
        '
        Me.txtArea.Location = New System.Drawing.Point(75, 9)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Properties.ReadOnly = True
        Me.txtArea.Size = New System.Drawing.Size(217, 20)
        Me.txtArea.TabIndex = 42
        '
        'txtSlot
        '
        Me.txtSlot.Location = New System.Drawing.Point(75, 35)
        Me.txtSlot.Name = "txtSlot"
        Me.txtSlot.Properties.ReadOnly = True
        Me.txtSlot.Size = New System.Drawing.Size(217, 20)
        Me.txtSlot.TabIndex = 43
        '
        'txtAgent
        '
        Me.txtAgent.Location = New System.Drawing.Point(75, 61)
        Me.txtAgent.Name = "txtAgent"
        Me.txtAgent.Properties.ReadOnly = True
        Me.txtAgent.Size = New System.Drawing.Size(217, 20)
        Me.txtAgent.TabIndex = 44
        '
        'POSInvoiceFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(552, 517)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "POSInvoiceFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "POS Invoice"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtPaymentTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaymentSubTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiscount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInvoiceDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInvoiceDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDelivery.ResumeLayout(False)
        Me.tabDelivery.PerformLayout()
        CType(Me.rdoOrderType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpOrderDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpOrderDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrderNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSlot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAgent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents txtTotal As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtSubTotal As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtDiscount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents grdItems As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProductName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmpName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnitPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLineTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblSubTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDiscount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCustomer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpInvoiceDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents qbCustomer As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblInvoiceNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtInvoiceNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdPayments As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPaymentMethod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtPaymentTotal As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtPaymentSubTotal As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtChange As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblChange As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabDelivery As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents rdoOrderType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAgent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblArea As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpOrderDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOrderDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSlot As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOrderNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOrderNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ddlStatus As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAgent As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSlot As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtArea As DevExpress.XtraEditors.TextEdit
End Class

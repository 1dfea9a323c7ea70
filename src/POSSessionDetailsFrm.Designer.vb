<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class POSSessionDetailsFrm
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(POSSessionDetailsFrm))
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.lblSessionSales = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotalIncome = New DevExpress.XtraEditors.CalcEdit()
        Me.pnlClose = New DevExpress.XtraEditors.PanelControl()
        Me.lblClose = New DevExpress.XtraEditors.LabelControl()
        Me.lblCash = New DevExpress.XtraEditors.LabelControl()
        Me.txtCloseCash = New DevExpress.XtraEditors.CalcEdit()
        Me.lblCalculated = New DevExpress.XtraEditors.LabelControl()
        Me.txtCash = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.lblClosing = New DevExpress.XtraEditors.LabelControl()
        Me.txtCloseCredit = New DevExpress.XtraEditors.CalcEdit()
        Me.txtCloseNote = New DevExpress.XtraEditors.MemoEdit()
        Me.txtDiscount = New DevExpress.XtraEditors.CalcEdit()
        Me.txtCreditAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.lblNote = New DevExpress.XtraEditors.LabelControl()
        Me.lblDiscount = New DevExpress.XtraEditors.LabelControl()
        Me.lblDebit = New DevExpress.XtraEditors.LabelControl()
        Me.txtCloseDebit = New DevExpress.XtraEditors.CalcEdit()
        Me.txtDebitAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.lblCreditCard = New DevExpress.XtraEditors.LabelControl()
        Me.pnlOpen = New DevExpress.XtraEditors.PanelControl()
        Me.lblOpen = New DevExpress.XtraEditors.LabelControl()
        Me.txtOpenAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.txtOpenNote = New DevExpress.XtraEditors.MemoEdit()
        Me.lblOpenBalance = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOpenAt = New DevExpress.XtraEditors.TextEdit()
        Me.lblOpenOn = New DevExpress.XtraEditors.LabelControl()
        Me.txtOnAccount = New DevExpress.XtraEditors.CalcEdit()
        Me.lblOnAccount = New DevExpress.XtraEditors.LabelControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtTotalIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlClose.SuspendLayout()
        CType(Me.txtCloseCash.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCash.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCloseCredit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCloseNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiscount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreditAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCloseDebit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDebitAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOpen.SuspendLayout()
        CType(Me.txtOpenAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOpenNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOpenAt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOnAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(615, 346)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.lblSessionSales)
        Me.tabGeneral.Controls.Add(Me.txtTotalIncome)
        Me.tabGeneral.Controls.Add(Me.pnlClose)
        Me.tabGeneral.Controls.Add(Me.pnlOpen)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(609, 318)
        Me.tabGeneral.Text = "General"
        '
        'lblSessionSales
        '
        Me.lblSessionSales.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblSessionSales.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSessionSales.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblSessionSales.Location = New System.Drawing.Point(244, 6)
        Me.lblSessionSales.Name = "lblSessionSales"
        Me.lblSessionSales.Size = New System.Drawing.Size(152, 30)
        Me.lblSessionSales.TabIndex = 68
        Me.lblSessionSales.Text = "Session Sales:"
        '
        'txtTotalIncome
        '
        Me.txtTotalIncome.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalIncome.Location = New System.Drawing.Point(400, 3)
        Me.txtTotalIncome.Name = "txtTotalIncome"
        Me.txtTotalIncome.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalIncome.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtTotalIncome.Properties.Appearance.Options.UseFont = True
        Me.txtTotalIncome.Properties.Appearance.Options.UseForeColor = True
        Me.txtTotalIncome.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.txtTotalIncome.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtTotalIncome.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalIncome.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtTotalIncome.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalIncome.Properties.Precision = 3
        Me.txtTotalIncome.Properties.ReadOnly = True
        Me.txtTotalIncome.Size = New System.Drawing.Size(203, 36)
        Me.txtTotalIncome.TabIndex = 67
        '
        'pnlClose
        '
        Me.pnlClose.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlClose.Controls.Add(Me.lblClose)
        Me.pnlClose.Controls.Add(Me.lblCash)
        Me.pnlClose.Controls.Add(Me.txtCloseCash)
        Me.pnlClose.Controls.Add(Me.lblCalculated)
        Me.pnlClose.Controls.Add(Me.txtCash)
        Me.pnlClose.Controls.Add(Me.LabelControl13)
        Me.pnlClose.Controls.Add(Me.lblClosing)
        Me.pnlClose.Controls.Add(Me.txtCloseCredit)
        Me.pnlClose.Controls.Add(Me.txtCloseNote)
        Me.pnlClose.Controls.Add(Me.txtDiscount)
        Me.pnlClose.Controls.Add(Me.txtCreditAmount)
        Me.pnlClose.Controls.Add(Me.lblNote)
        Me.pnlClose.Controls.Add(Me.lblDiscount)
        Me.pnlClose.Controls.Add(Me.lblDebit)
        Me.pnlClose.Controls.Add(Me.txtCloseDebit)
        Me.pnlClose.Controls.Add(Me.txtDebitAmount)
        Me.pnlClose.Controls.Add(Me.lblCreditCard)
        Me.pnlClose.Location = New System.Drawing.Point(256, 41)
        Me.pnlClose.Name = "pnlClose"
        Me.pnlClose.Size = New System.Drawing.Size(348, 272)
        Me.pnlClose.TabIndex = 66
        '
        'lblClose
        '
        Me.lblClose.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblClose.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblClose.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblClose.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblClose.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblClose.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblClose.Location = New System.Drawing.Point(2, 2)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(344, 20)
        Me.lblClose.TabIndex = 43
        Me.lblClose.Text = "CLOSE"
        '
        'lblCash
        '
        Me.lblCash.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCash.Appearance.Image = CType(resources.GetObject("lblCash.Appearance.Image"), System.Drawing.Image)
        Me.lblCash.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCash.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCash.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblCash.Location = New System.Drawing.Point(17, 49)
        Me.lblCash.Name = "lblCash"
        Me.lblCash.Size = New System.Drawing.Size(113, 30)
        Me.lblCash.TabIndex = 54
        Me.lblCash.Text = "CASH *"
        '
        'txtCloseCash
        '
        Me.txtCloseCash.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtCloseCash.Location = New System.Drawing.Point(240, 49)
        Me.txtCloseCash.Name = "txtCloseCash"
        Me.txtCloseCash.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCloseCash.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCloseCash.Properties.Appearance.Options.UseFont = True
        Me.txtCloseCash.Properties.Appearance.Options.UseForeColor = True
        Me.txtCloseCash.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.txtCloseCash.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtCloseCash.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtCloseCash.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtCloseCash.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtCloseCash.Properties.Precision = 3
        Me.txtCloseCash.Size = New System.Drawing.Size(99, 30)
        Me.txtCloseCash.TabIndex = 0
        '
        'lblCalculated
        '
        Me.lblCalculated.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCalculated.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCalculated.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCalculated.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblCalculated.Location = New System.Drawing.Point(136, 28)
        Me.lblCalculated.Name = "lblCalculated"
        Me.lblCalculated.Size = New System.Drawing.Size(98, 20)
        Me.lblCalculated.TabIndex = 45
        Me.lblCalculated.Text = "Calculated"
        '
        'txtCash
        '
        Me.txtCash.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtCash.Location = New System.Drawing.Point(135, 49)
        Me.txtCash.Name = "txtCash"
        Me.txtCash.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCash.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCash.Properties.Appearance.Options.UseFont = True
        Me.txtCash.Properties.Appearance.Options.UseForeColor = True
        Me.txtCash.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, True)})
        Me.txtCash.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtCash.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtCash.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtCash.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtCash.Properties.Precision = 3
        Me.txtCash.Properties.ReadOnly = True
        Me.txtCash.Size = New System.Drawing.Size(99, 30)
        Me.txtCash.TabIndex = 53
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl13.Location = New System.Drawing.Point(46, 242)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(160, 20)
        Me.LabelControl13.TabIndex = 43
        Me.LabelControl13.Text = "* Cash includes open balance"
        '
        'lblClosing
        '
        Me.lblClosing.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblClosing.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblClosing.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblClosing.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblClosing.Location = New System.Drawing.Point(240, 28)
        Me.lblClosing.Name = "lblClosing"
        Me.lblClosing.Size = New System.Drawing.Size(99, 20)
        Me.lblClosing.TabIndex = 45
        Me.lblClosing.Text = "Closing"
        '
        'txtCloseCredit
        '
        Me.txtCloseCredit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtCloseCredit.Location = New System.Drawing.Point(240, 120)
        Me.txtCloseCredit.Name = "txtCloseCredit"
        Me.txtCloseCredit.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCloseCredit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCloseCredit.Properties.Appearance.Options.UseFont = True
        Me.txtCloseCredit.Properties.Appearance.Options.UseForeColor = True
        Me.txtCloseCredit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "", Nothing, Nothing, True)})
        Me.txtCloseCredit.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtCloseCredit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtCloseCredit.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtCloseCredit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtCloseCredit.Properties.Precision = 3
        Me.txtCloseCredit.Size = New System.Drawing.Size(99, 30)
        Me.txtCloseCredit.TabIndex = 2
        '
        'txtCloseNote
        '
        Me.txtCloseNote.EditValue = ""
        Me.txtCloseNote.Location = New System.Drawing.Point(46, 193)
        Me.txtCloseNote.Name = "txtCloseNote"
        Me.txtCloseNote.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCloseNote.Properties.Appearance.Options.UseForeColor = True
        Me.txtCloseNote.Size = New System.Drawing.Size(293, 46)
        Me.txtCloseNote.TabIndex = 3
        '
        'txtDiscount
        '
        Me.txtDiscount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDiscount.Location = New System.Drawing.Point(135, 157)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscount.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtDiscount.Properties.Appearance.Options.UseFont = True
        Me.txtDiscount.Properties.Appearance.Options.UseForeColor = True
        Me.txtDiscount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, "", Nothing, Nothing, True)})
        Me.txtDiscount.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtDiscount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtDiscount.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtDiscount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtDiscount.Properties.Precision = 3
        Me.txtDiscount.Properties.ReadOnly = True
        Me.txtDiscount.Size = New System.Drawing.Size(99, 30)
        Me.txtDiscount.TabIndex = 56
        '
        'txtCreditAmount
        '
        Me.txtCreditAmount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtCreditAmount.Location = New System.Drawing.Point(135, 121)
        Me.txtCreditAmount.Name = "txtCreditAmount"
        Me.txtCreditAmount.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditAmount.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCreditAmount.Properties.Appearance.Options.UseFont = True
        Me.txtCreditAmount.Properties.Appearance.Options.UseForeColor = True
        Me.txtCreditAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject6, "", Nothing, Nothing, True)})
        Me.txtCreditAmount.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtCreditAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtCreditAmount.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtCreditAmount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtCreditAmount.Properties.Precision = 3
        Me.txtCreditAmount.Properties.ReadOnly = True
        Me.txtCreditAmount.Size = New System.Drawing.Size(99, 30)
        Me.txtCreditAmount.TabIndex = 56
        '
        'lblNote
        '
        Me.lblNote.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNote.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblNote.Location = New System.Drawing.Point(8, 193)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(32, 20)
        Me.lblNote.TabIndex = 50
        Me.lblNote.Text = "Note:"
        '
        'lblDiscount
        '
        Me.lblDiscount.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblDiscount.Appearance.Image = CType(resources.GetObject("lblDiscount.Appearance.Image"), System.Drawing.Image)
        Me.lblDiscount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDiscount.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblDiscount.Location = New System.Drawing.Point(17, 155)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Size = New System.Drawing.Size(113, 30)
        Me.lblDiscount.TabIndex = 58
        Me.lblDiscount.Text = "Discounts"
        '
        'lblDebit
        '
        Me.lblDebit.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblDebit.Appearance.Image = CType(resources.GetObject("lblDebit.Appearance.Image"), System.Drawing.Image)
        Me.lblDebit.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDebit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDebit.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblDebit.Location = New System.Drawing.Point(17, 82)
        Me.lblDebit.Name = "lblDebit"
        Me.lblDebit.Size = New System.Drawing.Size(113, 30)
        Me.lblDebit.TabIndex = 57
        Me.lblDebit.Text = "Debit"
        '
        'txtCloseDebit
        '
        Me.txtCloseDebit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtCloseDebit.Location = New System.Drawing.Point(240, 84)
        Me.txtCloseDebit.Name = "txtCloseDebit"
        Me.txtCloseDebit.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCloseDebit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCloseDebit.Properties.Appearance.Options.UseFont = True
        Me.txtCloseDebit.Properties.Appearance.Options.UseForeColor = True
        Me.txtCloseDebit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject7, "", Nothing, Nothing, True)})
        Me.txtCloseDebit.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtCloseDebit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtCloseDebit.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtCloseDebit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtCloseDebit.Properties.Precision = 3
        Me.txtCloseDebit.Size = New System.Drawing.Size(99, 30)
        Me.txtCloseDebit.TabIndex = 1
        '
        'txtDebitAmount
        '
        Me.txtDebitAmount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDebitAmount.Location = New System.Drawing.Point(135, 85)
        Me.txtDebitAmount.Name = "txtDebitAmount"
        Me.txtDebitAmount.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDebitAmount.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtDebitAmount.Properties.Appearance.Options.UseFont = True
        Me.txtDebitAmount.Properties.Appearance.Options.UseForeColor = True
        Me.txtDebitAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject8, "", Nothing, Nothing, True)})
        Me.txtDebitAmount.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtDebitAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtDebitAmount.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtDebitAmount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtDebitAmount.Properties.Precision = 3
        Me.txtDebitAmount.Properties.ReadOnly = True
        Me.txtDebitAmount.Size = New System.Drawing.Size(99, 30)
        Me.txtDebitAmount.TabIndex = 55
        '
        'lblCreditCard
        '
        Me.lblCreditCard.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCreditCard.Appearance.Image = CType(resources.GetObject("lblCreditCard.Appearance.Image"), System.Drawing.Image)
        Me.lblCreditCard.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCreditCard.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblCreditCard.Location = New System.Drawing.Point(17, 118)
        Me.lblCreditCard.Name = "lblCreditCard"
        Me.lblCreditCard.Size = New System.Drawing.Size(113, 30)
        Me.lblCreditCard.TabIndex = 58
        Me.lblCreditCard.Text = "Credit Card"
        '
        'pnlOpen
        '
        Me.pnlOpen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlOpen.Controls.Add(Me.lblOpen)
        Me.pnlOpen.Controls.Add(Me.txtOpenAmount)
        Me.pnlOpen.Controls.Add(Me.txtOpenNote)
        Me.pnlOpen.Controls.Add(Me.lblOpenBalance)
        Me.pnlOpen.Controls.Add(Me.LabelControl6)
        Me.pnlOpen.Controls.Add(Me.txtOpenAt)
        Me.pnlOpen.Controls.Add(Me.lblOpenOn)
        Me.pnlOpen.Controls.Add(Me.txtOnAccount)
        Me.pnlOpen.Controls.Add(Me.lblOnAccount)
        Me.pnlOpen.Location = New System.Drawing.Point(4, 39)
        Me.pnlOpen.Name = "pnlOpen"
        Me.pnlOpen.Size = New System.Drawing.Size(248, 275)
        Me.pnlOpen.TabIndex = 65
        '
        'lblOpen
        '
        Me.lblOpen.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOpen.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblOpen.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblOpen.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOpen.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblOpen.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblOpen.Location = New System.Drawing.Point(2, 2)
        Me.lblOpen.Name = "lblOpen"
        Me.lblOpen.Size = New System.Drawing.Size(244, 20)
        Me.lblOpen.TabIndex = 43
        Me.lblOpen.Text = "OPEN"
        '
        'txtOpenAmount
        '
        Me.txtOpenAmount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOpenAmount.Location = New System.Drawing.Point(139, 28)
        Me.txtOpenAmount.Name = "txtOpenAmount"
        Me.txtOpenAmount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtOpenAmount.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtOpenAmount.Properties.Appearance.Options.UseFont = True
        Me.txtOpenAmount.Properties.Appearance.Options.UseForeColor = True
        Me.txtOpenAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, "", Nothing, Nothing, True)})
        Me.txtOpenAmount.Properties.Precision = 3
        Me.txtOpenAmount.Size = New System.Drawing.Size(99, 26)
        Me.txtOpenAmount.TabIndex = 0
        Me.txtOpenAmount.TabStop = False
        '
        'txtOpenNote
        '
        Me.txtOpenNote.EditValue = ""
        Me.txtOpenNote.Location = New System.Drawing.Point(10, 126)
        Me.txtOpenNote.Name = "txtOpenNote"
        Me.txtOpenNote.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtOpenNote.Properties.Appearance.Options.UseForeColor = True
        Me.txtOpenNote.Size = New System.Drawing.Size(233, 115)
        Me.txtOpenNote.TabIndex = 1
        '
        'lblOpenBalance
        '
        Me.lblOpenBalance.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblOpenBalance.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOpenBalance.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOpenBalance.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblOpenBalance.Location = New System.Drawing.Point(10, 28)
        Me.lblOpenBalance.Name = "lblOpenBalance"
        Me.lblOpenBalance.Size = New System.Drawing.Size(112, 26)
        Me.lblOpenBalance.TabIndex = 40
        Me.lblOpenBalance.Text = "Open Balance"
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl6.Location = New System.Drawing.Point(10, 100)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(64, 20)
        Me.LabelControl6.TabIndex = 43
        Me.LabelControl6.Text = "Note:"
        '
        'txtOpenAt
        '
        Me.txtOpenAt.EditValue = ""
        Me.txtOpenAt.Location = New System.Drawing.Point(85, 246)
        Me.txtOpenAt.Name = "txtOpenAt"
        Me.txtOpenAt.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtOpenAt.Properties.Appearance.Options.UseForeColor = True
        Me.txtOpenAt.Properties.ReadOnly = True
        Me.txtOpenAt.Size = New System.Drawing.Size(158, 20)
        Me.txtOpenAt.TabIndex = 2
        '
        'lblOpenOn
        '
        Me.lblOpenOn.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOpenOn.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblOpenOn.Location = New System.Drawing.Point(10, 246)
        Me.lblOpenOn.Name = "lblOpenOn"
        Me.lblOpenOn.Size = New System.Drawing.Size(64, 20)
        Me.lblOpenOn.TabIndex = 45
        Me.lblOpenOn.Text = "Opened on:"
        '
        'txtOnAccount
        '
        Me.txtOnAccount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOnAccount.Location = New System.Drawing.Point(139, 60)
        Me.txtOnAccount.Name = "txtOnAccount"
        Me.txtOnAccount.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOnAccount.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtOnAccount.Properties.Appearance.Options.UseFont = True
        Me.txtOnAccount.Properties.Appearance.Options.UseForeColor = True
        Me.txtOnAccount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject10, "", Nothing, Nothing, True)})
        Me.txtOnAccount.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtOnAccount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtOnAccount.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtOnAccount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtOnAccount.Properties.Precision = 3
        Me.txtOnAccount.Properties.ReadOnly = True
        Me.txtOnAccount.Size = New System.Drawing.Size(99, 30)
        Me.txtOnAccount.TabIndex = 56
        '
        'lblOnAccount
        '
        Me.lblOnAccount.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOnAccount.Appearance.Image = CType(resources.GetObject("lblOnAccount.Appearance.Image"), System.Drawing.Image)
        Me.lblOnAccount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOnAccount.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblOnAccount.Location = New System.Drawing.Point(10, 60)
        Me.lblOnAccount.Name = "lblOnAccount"
        Me.lblOnAccount.Size = New System.Drawing.Size(113, 30)
        Me.lblOnAccount.TabIndex = 58
        Me.lblOnAccount.Text = "On Account"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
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
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(625, 409)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'POSSessionDetailsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(625, 409)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "POSSessionDetailsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "POS Session"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        CType(Me.txtTotalIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlClose.ResumeLayout(False)
        CType(Me.txtCloseCash.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCash.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCloseCredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCloseNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiscount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCreditAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCloseDebit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDebitAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlOpen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOpen.ResumeLayout(False)
        CType(Me.txtOpenAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOpenNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOpenAt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOnAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents lblSessionSales As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotalIncome As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents pnlClose As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblClose As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCash As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCloseCash As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblCalculated As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCash As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblClosing As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCloseCredit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtCloseNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtDiscount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtCreditAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDiscount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDebit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCloseDebit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtDebitAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblCreditCard As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlOpen As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblOpen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOpenAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtOpenNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblOpenBalance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOpenAt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOpenOn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOnAccount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblOnAccount As DevExpress.XtraEditors.LabelControl

End Class

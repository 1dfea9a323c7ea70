<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class POSPaymentFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(POSPaymentFrm))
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.colIsPrimary = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblDue = New DevExpress.XtraEditors.LabelControl()
        Me.lblChange = New DevExpress.XtraEditors.LabelControl()
        Me.lblBalance = New DevExpress.XtraEditors.LabelControl()
        Me.txtBalance = New DevExpress.XtraEditors.CalcEdit()
        Me.txtTotal = New DevExpress.XtraEditors.CalcEdit()
        Me.txtOnAccount = New DevExpress.XtraEditors.CalcEdit()
        Me.txtChange = New DevExpress.XtraEditors.CalcEdit()
        Me.lblOnAccount = New DevExpress.XtraEditors.LabelControl()
        Me.txtDue = New DevExpress.XtraEditors.CalcEdit()
        Me.colPaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRemaining = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdPaymentAllocation = New DevExpress.XtraGrid.GridControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.grdCartPayment = New DevExpress.XtraGrid.GridControl()
        Me.grdvCartPayment = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPaymentMethodId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlPaymentMethod = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colPaymentAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtNote = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnSelect = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPaid = New DevExpress.XtraEditors.CalcEdit()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        CType(Me.txtBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOnAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPaymentAllocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCartPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvCartPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPaymentMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'colIsPrimary
        '
        Me.colIsPrimary.Caption = "Primary"
        Me.colIsPrimary.FieldName = "IsPrimary"
        Me.colIsPrimary.Name = "colIsPrimary"
        '
        'btnDone
        '
        Me.btnDone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDone.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnDone.Appearance.Options.UseFont = True
        Me.btnDone.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnDone.ImageOptions.SvgImage = CType(resources.GetObject("btnDone.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDone.Location = New System.Drawing.Point(439, 373)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(244, 74)
        Me.btnDone.TabIndex = 1
        Me.btnDone.Text = "DONE"
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Appearance.Options.UseFont = True
        Me.lblTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTotal.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblTotal.Location = New System.Drawing.Point(8, 9)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(97, 19)
        Me.lblTotal.TabIndex = 25
        Me.lblTotal.Text = "Total:"
        '
        'lblDue
        '
        Me.lblDue.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblDue.Appearance.Options.UseFont = True
        Me.lblDue.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDue.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblDue.Location = New System.Drawing.Point(8, 70)
        Me.lblDue.Name = "lblDue"
        Me.lblDue.Size = New System.Drawing.Size(97, 19)
        Me.lblDue.TabIndex = 25
        Me.lblDue.Text = "Due:"
        '
        'lblChange
        '
        Me.lblChange.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblChange.Appearance.Options.UseFont = True
        Me.lblChange.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblChange.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblChange.Location = New System.Drawing.Point(8, 253)
        Me.lblChange.Name = "lblChange"
        Me.lblChange.Size = New System.Drawing.Size(97, 19)
        Me.lblChange.TabIndex = 23
        Me.lblChange.Text = "Change"
        '
        'lblBalance
        '
        Me.lblBalance.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblBalance.Appearance.Options.UseFont = True
        Me.lblBalance.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBalance.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblBalance.Location = New System.Drawing.Point(8, 131)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(97, 19)
        Me.lblBalance.TabIndex = 25
        Me.lblBalance.Text = "Balance:"
        '
        'txtBalance
        '
        Me.txtBalance.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBalance.Location = New System.Drawing.Point(8, 151)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.txtBalance.Properties.Appearance.Options.UseFont = True
        Me.txtBalance.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtBalance.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtBalance.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBalance.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtBalance.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBalance.Properties.Precision = 3
        Me.txtBalance.Properties.ReadOnly = True
        Me.txtBalance.Size = New System.Drawing.Size(175, 32)
        Me.txtBalance.TabIndex = 4
        Me.txtBalance.TabStop = False
        '
        'txtTotal
        '
        Me.txtTotal.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotal.Location = New System.Drawing.Point(8, 29)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.txtTotal.Properties.Appearance.Options.UseFont = True
        Me.txtTotal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtTotal.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtTotal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotal.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtTotal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotal.Properties.Precision = 3
        Me.txtTotal.Properties.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(175, 32)
        Me.txtTotal.TabIndex = 4
        Me.txtTotal.TabStop = False
        '
        'txtOnAccount
        '
        Me.txtOnAccount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOnAccount.Location = New System.Drawing.Point(8, 334)
        Me.txtOnAccount.Name = "txtOnAccount"
        Me.txtOnAccount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.txtOnAccount.Properties.Appearance.Options.UseFont = True
        Me.txtOnAccount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOnAccount.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtOnAccount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtOnAccount.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtOnAccount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtOnAccount.Properties.Precision = 3
        Me.txtOnAccount.Properties.ReadOnly = True
        Me.txtOnAccount.Size = New System.Drawing.Size(175, 32)
        Me.txtOnAccount.TabIndex = 5
        Me.txtOnAccount.TabStop = False
        '
        'txtChange
        '
        Me.txtChange.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtChange.Location = New System.Drawing.Point(8, 273)
        Me.txtChange.Name = "txtChange"
        Me.txtChange.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.txtChange.Properties.Appearance.Options.UseFont = True
        Me.txtChange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtChange.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtChange.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtChange.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtChange.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtChange.Properties.Precision = 3
        Me.txtChange.Properties.ReadOnly = True
        Me.txtChange.Size = New System.Drawing.Size(175, 32)
        Me.txtChange.TabIndex = 6
        Me.txtChange.TabStop = False
        '
        'lblOnAccount
        '
        Me.lblOnAccount.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOnAccount.Appearance.Options.UseFont = True
        Me.lblOnAccount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOnAccount.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblOnAccount.Location = New System.Drawing.Point(8, 314)
        Me.lblOnAccount.Name = "lblOnAccount"
        Me.lblOnAccount.Size = New System.Drawing.Size(97, 19)
        Me.lblOnAccount.TabIndex = 26
        Me.lblOnAccount.Text = "On Account"
        '
        'txtDue
        '
        Me.txtDue.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDue.Location = New System.Drawing.Point(8, 90)
        Me.txtDue.Name = "txtDue"
        Me.txtDue.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.txtDue.Properties.Appearance.Options.UseFont = True
        Me.txtDue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtDue.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtDue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtDue.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtDue.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtDue.Properties.Precision = 3
        Me.txtDue.Properties.ReadOnly = True
        Me.txtDue.Size = New System.Drawing.Size(175, 32)
        Me.txtDue.TabIndex = 4
        Me.txtDue.TabStop = False
        '
        'colPaid
        '
        Me.colPaid.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.colPaid.AppearanceCell.Options.UseForeColor = True
        Me.colPaid.Caption = "Paid"
        Me.colPaid.FieldName = "Paid"
        Me.colPaid.Name = "colPaid"
        Me.colPaid.Visible = True
        Me.colPaid.VisibleIndex = 3
        Me.colPaid.Width = 110
        '
        'colAmount
        '
        Me.colAmount.AppearanceCell.ForeColor = System.Drawing.Color.Blue
        Me.colAmount.AppearanceCell.Options.UseForeColor = True
        Me.colAmount.Caption = "Total"
        Me.colAmount.DisplayFormat.FormatString = "###,##0.###"
        Me.colAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colAmount.FieldName = "InvoiceAmount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 2
        Me.colAmount.Width = 110
        '
        'colInvoiceDate
        '
        Me.colInvoiceDate.Caption = "Date"
        Me.colInvoiceDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.colInvoiceDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colInvoiceDate.FieldName = "InvoiceDate"
        Me.colInvoiceDate.Name = "colInvoiceDate"
        Me.colInvoiceDate.Visible = True
        Me.colInvoiceDate.VisibleIndex = 1
        Me.colInvoiceDate.Width = 121
        '
        'colInvoiceNo
        '
        Me.colInvoiceNo.Caption = "Invoice #"
        Me.colInvoiceNo.FieldName = "InvoiceNo"
        Me.colInvoiceNo.Name = "colInvoiceNo"
        Me.colInvoiceNo.Visible = True
        Me.colInvoiceNo.VisibleIndex = 0
        Me.colInvoiceNo.Width = 49
        '
        'GridView1
        '
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.Transparent
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colInvoiceNo, Me.colInvoiceDate, Me.colAmount, Me.colPaid, Me.colRemaining})
        Me.GridView1.GridControl = Me.grdPaymentAllocation
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colRemaining
        '
        Me.colRemaining.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.colRemaining.AppearanceCell.Options.UseForeColor = True
        Me.colRemaining.Caption = "Due"
        Me.colRemaining.FieldName = "Remaining"
        Me.colRemaining.Name = "colRemaining"
        Me.colRemaining.Visible = True
        Me.colRemaining.VisibleIndex = 4
        Me.colRemaining.Width = 117
        '
        'grdPaymentAllocation
        '
        Me.grdPaymentAllocation.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdPaymentAllocation.Location = New System.Drawing.Point(4, 402)
        Me.grdPaymentAllocation.MainView = Me.GridView1
        Me.grdPaymentAllocation.Name = "grdPaymentAllocation"
        Me.grdPaymentAllocation.Size = New System.Drawing.Size(675, 74)
        Me.grdPaymentAllocation.TabIndex = 37
        Me.grdPaymentAllocation.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'grdCartPayment
        '
        Me.grdCartPayment.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdCartPayment.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdCartPayment.Location = New System.Drawing.Point(189, 7)
        Me.grdCartPayment.MainView = Me.grdvCartPayment
        Me.grdCartPayment.Name = "grdCartPayment"
        Me.grdCartPayment.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlPaymentMethod, Me.btnSelect, Me.txtNote})
        Me.grdCartPayment.Size = New System.Drawing.Size(495, 359)
        Me.grdCartPayment.TabIndex = 0
        Me.grdCartPayment.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvCartPayment})
        '
        'grdvCartPayment
        '
        Me.grdvCartPayment.Appearance.FocusedRow.BackColor = System.Drawing.Color.Transparent
        Me.grdvCartPayment.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdvCartPayment.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPaymentMethodId, Me.colPaymentAmount, Me.colNotes, Me.colIsPrimary, Me.colSelect})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colIsPrimary
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Yellow
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.grdvCartPayment.FormatRules.Add(GridFormatRule1)
        Me.grdvCartPayment.GridControl = Me.grdCartPayment
        Me.grdvCartPayment.Name = "grdvCartPayment"
        Me.grdvCartPayment.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvCartPayment.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvCartPayment.OptionsView.ShowColumnHeaders = False
        Me.grdvCartPayment.OptionsView.ShowGroupPanel = False
        Me.grdvCartPayment.OptionsView.ShowIndicator = False
        Me.grdvCartPayment.RowHeight = 68
        Me.grdvCartPayment.RowSeparatorHeight = 1
        '
        'colPaymentMethodId
        '
        Me.colPaymentMethodId.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.colPaymentMethodId.AppearanceCell.Options.UseFont = True
        Me.colPaymentMethodId.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.colPaymentMethodId.AppearanceHeader.Options.UseFont = True
        Me.colPaymentMethodId.Caption = "Payment Method"
        Me.colPaymentMethodId.ColumnEdit = Me.ddlPaymentMethod
        Me.colPaymentMethodId.FieldName = "PaymentMethodId"
        Me.colPaymentMethodId.MinWidth = 22
        Me.colPaymentMethodId.Name = "colPaymentMethodId"
        Me.colPaymentMethodId.OptionsColumn.AllowEdit = False
        Me.colPaymentMethodId.OptionsColumn.AllowFocus = False
        Me.colPaymentMethodId.Visible = True
        Me.colPaymentMethodId.VisibleIndex = 1
        Me.colPaymentMethodId.Width = 137
        '
        'ddlPaymentMethod
        '
        Me.ddlPaymentMethod.AutoHeight = False
        Me.ddlPaymentMethod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPaymentMethod.Name = "ddlPaymentMethod"
        '
        'colPaymentAmount
        '
        Me.colPaymentAmount.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.colPaymentAmount.AppearanceCell.Options.UseFont = True
        Me.colPaymentAmount.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.colPaymentAmount.AppearanceHeader.Options.UseFont = True
        Me.colPaymentAmount.Caption = "Amount"
        Me.colPaymentAmount.FieldName = "Amount"
        Me.colPaymentAmount.Name = "colPaymentAmount"
        Me.colPaymentAmount.Visible = True
        Me.colPaymentAmount.VisibleIndex = 2
        Me.colPaymentAmount.Width = 101
        '
        'txtNote
        '
        Me.txtNote.AutoHeight = False
        Me.txtNote.Name = "txtNote"
        Me.txtNote.NullValuePrompt = "Reference #"
        '
        'colNotes
        '
        Me.colNotes.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.colNotes.AppearanceCell.Options.UseFont = True
        Me.colNotes.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.colNotes.AppearanceHeader.Options.UseFont = True
        Me.colNotes.Caption = "Notes"
        Me.colNotes.ColumnEdit = Me.txtNote
        Me.colNotes.FieldName = "Notes"
        Me.colNotes.MinWidth = 15
        Me.colNotes.Name = "colNotes"
        Me.colNotes.Visible = True
        Me.colNotes.VisibleIndex = 3
        Me.colNotes.Width = 145
        '
        'colSelect
        '
        Me.colSelect.ColumnEdit = Me.btnSelect
        Me.colSelect.Name = "colSelect"
        Me.colSelect.Visible = True
        Me.colSelect.VisibleIndex = 0
        Me.colSelect.Width = 92
        '
        'btnSelect
        '
        Me.btnSelect.AutoHeight = False
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        Me.btnSelect.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "cash.png")
        Me.ImageCollection1.Images.SetKeyName(1, "1.png")
        Me.ImageCollection1.Images.SetKeyName(2, "2.png")
        Me.ImageCollection1.Images.SetKeyName(3, "3.png")
        Me.ImageCollection1.Images.SetKeyName(4, "4.png")
        Me.ImageCollection1.Images.SetKeyName(5, "5.png")
        Me.ImageCollection1.Images.SetKeyName(6, "6.png")
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.Location = New System.Drawing.Point(8, 192)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(97, 19)
        Me.LabelControl1.TabIndex = 39
        Me.LabelControl1.Text = "Paid:"
        '
        'txtPaid
        '
        Me.txtPaid.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPaid.Location = New System.Drawing.Point(8, 212)
        Me.txtPaid.Name = "txtPaid"
        Me.txtPaid.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.txtPaid.Properties.Appearance.Options.UseFont = True
        Me.txtPaid.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtPaid.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtPaid.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPaid.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtPaid.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPaid.Properties.Precision = 3
        Me.txtPaid.Properties.ReadOnly = True
        Me.txtPaid.Size = New System.Drawing.Size(175, 32)
        Me.txtPaid.TabIndex = 38
        Me.txtPaid.TabStop = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnCancel.ImageOptions.SvgImage = CType(resources.GetObject("btnCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCancel.Location = New System.Drawing.Point(189, 373)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(244, 74)
        Me.btnCancel.TabIndex = 40
        Me.btnCancel.Text = "CANCEL"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(12, 404)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(155, 16)
        Me.LabelControl2.TabIndex = 41
        Me.LabelControl2.Text = "F1:  Change Payment Type"
        '
        'LabelControl3
        '
        Me.LabelControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(12, 426)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(154, 16)
        Me.LabelControl3.TabIndex = 42
        Me.LabelControl3.Text = "F2:  Set remaining amount"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupControl1.Controls.Add(Me.lblTotal)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.grdCartPayment)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.btnDone)
        Me.GroupControl1.Controls.Add(Me.lblChange)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.lblBalance)
        Me.GroupControl1.Controls.Add(Me.btnCancel)
        Me.GroupControl1.Controls.Add(Me.lblOnAccount)
        Me.GroupControl1.Controls.Add(Me.lblDue)
        Me.GroupControl1.Controls.Add(Me.txtOnAccount)
        Me.GroupControl1.Controls.Add(Me.txtTotal)
        Me.GroupControl1.Controls.Add(Me.txtPaid)
        Me.GroupControl1.Controls.Add(Me.txtDue)
        Me.GroupControl1.Controls.Add(Me.txtChange)
        Me.GroupControl1.Controls.Add(Me.txtBalance)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(690, 455)
        Me.GroupControl1.TabIndex = 43
        Me.GroupControl1.Text = "GroupControl1"
        '
        'POSPaymentFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(690, 455)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.grdPaymentAllocation)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Glow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "POSPaymentFrm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payment"
        CType(Me.txtBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOnAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPaymentAllocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCartPayment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvCartPayment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPaymentMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblChange As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBalance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBalance As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtTotal As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtOnAccount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents btnDone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtChange As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblOnAccount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDue As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents colPaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colRemaining As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdPaymentAllocation As DevExpress.XtraGrid.GridControl
    Friend WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents grdCartPayment As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvCartPayment As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPaymentMethodId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlPaymentMethod As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colPaymentAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents colIsPrimary As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPaid As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSelect As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNote As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class POSSessionFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(POSSessionFrm))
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
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRevenue = New DevExpress.XtraEditors.CalcEdit()
        Me.txtOnAccount = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCloseNote = New DevExpress.XtraEditors.MemoEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPOS = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMachineId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOpenAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.txtOpenNote = New DevExpress.XtraEditors.MemoEdit()
        Me.btnOpen = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOpenAt = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.grdSessionInfo = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMethodName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtRevenue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOnAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCloseNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPOS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMachineId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOpenAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOpenNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOpenAt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSessionInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl14.Appearance.Image = CType(resources.GetObject("LabelControl14.Appearance.Image"), System.Drawing.Image)
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.Appearance.Options.UseImage = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelControl14.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl14.Location = New System.Drawing.Point(7, 132)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(113, 30)
        Me.LabelControl14.TabIndex = 58
        Me.LabelControl14.Text = "On Account"
        Me.LabelControl14.Visible = False
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl15.Location = New System.Drawing.Point(9, 33)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(135, 30)
        Me.LabelControl15.TabIndex = 60
        Me.LabelControl15.Text = "Total:"
        '
        'txtRevenue
        '
        Me.txtRevenue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRevenue.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRevenue.Location = New System.Drawing.Point(154, 35)
        Me.txtRevenue.Name = "txtRevenue"
        Me.txtRevenue.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRevenue.Properties.Appearance.Options.UseFont = True
        Me.txtRevenue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtRevenue.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtRevenue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtRevenue.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtRevenue.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtRevenue.Properties.Precision = 3
        Me.txtRevenue.Properties.ReadOnly = True
        Me.txtRevenue.Size = New System.Drawing.Size(148, 26)
        Me.txtRevenue.TabIndex = 59
        '
        'txtOnAccount
        '
        Me.txtOnAccount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOnAccount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOnAccount.Location = New System.Drawing.Point(137, 132)
        Me.txtOnAccount.Name = "txtOnAccount"
        Me.txtOnAccount.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOnAccount.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtOnAccount.Properties.Appearance.Options.UseFont = True
        Me.txtOnAccount.Properties.Appearance.Options.UseForeColor = True
        Me.txtOnAccount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOnAccount.Properties.DisplayFormat.FormatString = "###,###0.###"
        Me.txtOnAccount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtOnAccount.Properties.EditFormat.FormatString = "###,###0.###"
        Me.txtOnAccount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtOnAccount.Properties.Precision = 3
        Me.txtOnAccount.Properties.ReadOnly = True
        Me.txtOnAccount.Size = New System.Drawing.Size(163, 30)
        Me.txtOnAccount.TabIndex = 1
        Me.txtOnAccount.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Salmon
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Padding = New System.Windows.Forms.Padding(5)
        Me.LabelControl3.Size = New System.Drawing.Size(308, 26)
        Me.LabelControl3.TabIndex = 43
        Me.LabelControl3.Text = " CLOSE"
        '
        'txtCloseNote
        '
        Me.txtCloseNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCloseNote.EditValue = ""
        Me.txtCloseNote.Location = New System.Drawing.Point(4, 261)
        Me.txtCloseNote.Name = "txtCloseNote"
        Me.txtCloseNote.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCloseNote.Properties.Appearance.Options.UseForeColor = True
        Me.txtCloseNote.Properties.NullValuePrompt = "Note"
        Me.txtCloseNote.Size = New System.Drawing.Size(297, 60)
        Me.txtCloseNote.TabIndex = 3
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnClose.Appearance.ForeColor = System.Drawing.Color.Red
        Me.btnClose.Appearance.Options.UseFont = True
        Me.btnClose.Appearance.Options.UseForeColor = True
        Me.btnClose.Location = New System.Drawing.Point(141, 331)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(161, 31)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close POS"
        '
        'txtPOS
        '
        Me.txtPOS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPOS.EditValue = ""
        Me.txtPOS.Location = New System.Drawing.Point(67, 253)
        Me.txtPOS.Name = "txtPOS"
        Me.txtPOS.Properties.ReadOnly = True
        Me.txtPOS.Size = New System.Drawing.Size(233, 20)
        Me.txtPOS.TabIndex = 61
        '
        'LabelControl17
        '
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl17.Location = New System.Drawing.Point(3, 253)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(64, 20)
        Me.LabelControl17.TabIndex = 62
        Me.LabelControl17.Text = "POS:"
        '
        'txtMachineId
        '
        Me.txtMachineId.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMachineId.EditValue = ""
        Me.txtMachineId.Location = New System.Drawing.Point(67, 279)
        Me.txtMachineId.Name = "txtMachineId"
        Me.txtMachineId.Properties.ReadOnly = True
        Me.txtMachineId.Size = New System.Drawing.Size(233, 20)
        Me.txtMachineId.TabIndex = 3
        '
        'LabelControl16
        '
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl16.Location = New System.Drawing.Point(3, 279)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(64, 20)
        Me.LabelControl16.TabIndex = 60
        Me.LabelControl16.Text = "Machine Id:"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl7.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Padding = New System.Windows.Forms.Padding(5)
        Me.LabelControl7.Size = New System.Drawing.Size(304, 26)
        Me.LabelControl7.TabIndex = 43
        Me.LabelControl7.Text = "OPEN"
        '
        'txtOpenAmount
        '
        Me.txtOpenAmount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOpenAmount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOpenAmount.Location = New System.Drawing.Point(137, 35)
        Me.txtOpenAmount.Name = "txtOpenAmount"
        Me.txtOpenAmount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtOpenAmount.Properties.Appearance.Options.UseFont = True
        Me.txtOpenAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOpenAmount.Properties.Precision = 3
        Me.txtOpenAmount.Size = New System.Drawing.Size(163, 26)
        Me.txtOpenAmount.TabIndex = 0
        Me.txtOpenAmount.TabStop = False
        '
        'txtOpenNote
        '
        Me.txtOpenNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOpenNote.EditValue = ""
        Me.txtOpenNote.Location = New System.Drawing.Point(3, 68)
        Me.txtOpenNote.Name = "txtOpenNote"
        Me.txtOpenNote.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtOpenNote.Properties.Appearance.Options.UseForeColor = True
        Me.txtOpenNote.Properties.NullValuePrompt = "Note"
        Me.txtOpenNote.Size = New System.Drawing.Size(297, 179)
        Me.txtOpenNote.TabIndex = 2
        '
        'btnOpen
        '
        Me.btnOpen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpen.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnOpen.Appearance.ForeColor = System.Drawing.Color.Green
        Me.btnOpen.Appearance.Options.UseFont = True
        Me.btnOpen.Appearance.Options.UseForeColor = True
        Me.btnOpen.Location = New System.Drawing.Point(67, 331)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(233, 31)
        Me.btnOpen.TabIndex = 5
        Me.btnOpen.Text = "Open POS"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl5.Location = New System.Drawing.Point(3, 35)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(112, 26)
        Me.LabelControl5.TabIndex = 40
        Me.LabelControl5.Text = "Open Balance"
        '
        'txtOpenAt
        '
        Me.txtOpenAt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOpenAt.EditValue = ""
        Me.txtOpenAt.Location = New System.Drawing.Point(67, 305)
        Me.txtOpenAt.Name = "txtOpenAt"
        Me.txtOpenAt.Properties.ReadOnly = True
        Me.txtOpenAt.Size = New System.Drawing.Size(233, 20)
        Me.txtOpenAt.TabIndex = 4
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl6.Location = New System.Drawing.Point(3, 305)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(64, 20)
        Me.LabelControl6.TabIndex = 45
        Me.LabelControl6.Text = "Opened on:"
        '
        'grdSessionInfo
        '
        Me.grdSessionInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdSessionInfo.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grdSessionInfo.Location = New System.Drawing.Point(4, 68)
        Me.grdSessionInfo.MainView = Me.GridView1
        Me.grdSessionInfo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grdSessionInfo.Name = "grdSessionInfo"
        Me.grdSessionInfo.Size = New System.Drawing.Size(298, 188)
        Me.grdSessionInfo.TabIndex = 61
        Me.grdSessionInfo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMethodName, Me.colAmount})
        Me.GridView1.DetailHeight = 284
        Me.GridView1.GridControl = Me.grdSessionInfo
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'colMethodName
        '
        Me.colMethodName.Caption = "Method Name"
        Me.colMethodName.FieldName = "MethodName"
        Me.colMethodName.MinWidth = 21
        Me.colMethodName.Name = "colMethodName"
        Me.colMethodName.Visible = True
        Me.colMethodName.VisibleIndex = 0
        Me.colMethodName.Width = 81
        '
        'colAmount
        '
        Me.colAmount.Caption = "Amount"
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.MinWidth = 21
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 1
        Me.colAmount.Width = 81
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtPOS)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl7)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl5)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl17)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnOpen)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtMachineId)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtOpenAt)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtOpenNote)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl16)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl6)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl14)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtOpenAmount)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtOnAccount)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.btnPrintPreview)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdSessionInfo)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.LabelControl3)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.LabelControl15)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.txtRevenue)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.btnClose)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.txtCloseNote)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(617, 379)
        Me.SplitContainerControl1.SplitterPosition = 304
        Me.SplitContainerControl1.TabIndex = 2
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintPreview.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnPrintPreview.Appearance.Options.UseFont = True
        Me.btnPrintPreview.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnPrintPreview.ImageOptions.SvgImage = CType(resources.GetObject("btnPrintPreview.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPrintPreview.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnPrintPreview.Location = New System.Drawing.Point(9, 331)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(127, 31)
        Me.btnPrintPreview.TabIndex = 62
        Me.btnPrintPreview.Text = "Summary"
        '
        'POSSessionFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(617, 379)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "POSSessionFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "POS Session"
        CType(Me.txtRevenue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOnAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCloseNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPOS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMachineId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOpenAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOpenNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOpenAt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSessionInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRevenue As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtOnAccount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCloseNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOpenAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtOpenNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOpenAt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtMachineId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPOS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdSessionInfo As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMethodName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
End Class

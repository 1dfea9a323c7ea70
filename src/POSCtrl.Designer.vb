<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class POSCtrl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(POSCtrl))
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
        Me.btnPay = New DevExpress.XtraEditors.SimpleButton()
        Me.lblSubTotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtDiscount = New DevExpress.XtraEditors.CalcEdit()
        Me.txtGrandTotal = New DevExpress.XtraEditors.CalcEdit()
        Me.lblDiscount = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotal = New DevExpress.XtraEditors.CalcEdit()
        Me.txtTax = New DevExpress.XtraEditors.CalcEdit()
        Me.pctLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblTax = New DevExpress.XtraEditors.LabelControl()
        Me.btnSession = New DevExpress.XtraEditors.SimpleButton()
        Me.chkIsReturn = New DevExpress.XtraEditors.CheckButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPending = New DevExpress.XtraEditors.SimpleButton()
        Me.grdCart = New DevExpress.XtraGrid.GridControl()
        Me.grdvCart = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProductName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUPC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSerialNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnitPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEdit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnDelete = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.txtBarcodeNo = New DevExpress.XtraEditors.TextEdit()
        Me.btnProductsList = New DevExpress.XtraEditors.SimpleButton()
        Me.tmrTime = New System.Windows.Forms.Timer(Me.components)
        Me.qbCustomer = New LORSAZO.QBrowseFieldCtrl()
        Me.btnCustomersList = New DevExpress.XtraEditors.SimpleButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnChangeUser = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCashDrawer = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOptions = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCurrentUser = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.txtDiscount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.grdCart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvCart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBarcodeNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPay
        '
        Me.btnPay.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold)
        Me.btnPay.Appearance.Options.UseFont = True
        Me.btnPay.Appearance.Options.UseTextOptions = True
        Me.btnPay.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnPay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPay.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnPay.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPay.ImageOptions.SvgImage = CType(resources.GetObject("btnPay.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPay.Location = New System.Drawing.Point(332, 3)
        Me.btnPay.Name = "btnPay"
        Me.TableLayoutPanel1.SetRowSpan(Me.btnPay, 2)
        Me.btnPay.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPay.Size = New System.Drawing.Size(149, 140)
        Me.btnPay.TabIndex = 22
        Me.btnPay.Tag = "1"
        Me.btnPay.Text = "Pay"
        '
        'lblSubTotal
        '
        Me.lblSubTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblSubTotal.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.lblSubTotal.Appearance.Options.UseFont = True
        Me.lblSubTotal.Appearance.Options.UseForeColor = True
        Me.lblSubTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblSubTotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSubTotal.Location = New System.Drawing.Point(7, 4)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Size = New System.Drawing.Size(61, 24)
        Me.lblSubTotal.TabIndex = 16
        Me.lblSubTotal.Text = "Sub Total:"
        '
        'txtDiscount
        '
        Me.txtDiscount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDiscount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDiscount.Location = New System.Drawing.Point(71, 29)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtDiscount.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txtDiscount.Properties.Appearance.Options.UseFont = True
        Me.txtDiscount.Properties.Appearance.Options.UseForeColor = True
        Me.txtDiscount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtDiscount.Properties.Precision = 3
        Me.txtDiscount.Properties.ReadOnly = True
        Me.txtDiscount.Size = New System.Drawing.Size(64, 26)
        Me.txtDiscount.TabIndex = 19
        '
        'txtGrandTotal
        '
        Me.txtGrandTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGrandTotal.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGrandTotal.Location = New System.Drawing.Point(71, 81)
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.txtGrandTotal.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txtGrandTotal.Properties.Appearance.Options.UseFont = True
        Me.txtGrandTotal.Properties.Appearance.Options.UseForeColor = True
        Me.txtGrandTotal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtGrandTotal.Properties.Precision = 3
        Me.txtGrandTotal.Properties.ReadOnly = True
        Me.txtGrandTotal.Size = New System.Drawing.Size(64, 30)
        Me.txtGrandTotal.TabIndex = 21
        '
        'lblDiscount
        '
        Me.lblDiscount.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblDiscount.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.lblDiscount.Appearance.Options.UseFont = True
        Me.lblDiscount.Appearance.Options.UseForeColor = True
        Me.lblDiscount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblDiscount.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblDiscount.Location = New System.Drawing.Point(7, 30)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Size = New System.Drawing.Size(61, 24)
        Me.lblDiscount.TabIndex = 17
        Me.lblDiscount.Text = "Discount:"
        '
        'txtTotal
        '
        Me.txtTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotal.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotal.Location = New System.Drawing.Point(71, 3)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtTotal.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txtTotal.Properties.Appearance.Options.UseFont = True
        Me.txtTotal.Properties.Appearance.Options.UseForeColor = True
        Me.txtTotal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, False, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtTotal.Properties.Precision = 3
        Me.txtTotal.Properties.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(64, 26)
        Me.txtTotal.TabIndex = 20
        '
        'txtTax
        '
        Me.txtTax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTax.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTax.Location = New System.Drawing.Point(71, 55)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtTax.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.txtTax.Properties.Appearance.Options.UseFont = True
        Me.txtTax.Properties.Appearance.Options.UseForeColor = True
        Me.txtTax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, False, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtTax.Properties.Precision = 3
        Me.txtTax.Properties.ReadOnly = True
        Me.txtTax.Size = New System.Drawing.Size(64, 26)
        Me.txtTax.TabIndex = 23
        '
        'pctLogo
        '
        Me.pctLogo.Location = New System.Drawing.Point(5, 5)
        Me.pctLogo.Name = "pctLogo"
        Me.pctLogo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pctLogo.Properties.Appearance.Options.UseBackColor = True
        Me.pctLogo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pctLogo.Properties.ReadOnly = True
        Me.pctLogo.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pctLogo.Size = New System.Drawing.Size(195, 51)
        Me.pctLogo.TabIndex = 35
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.lblSubTotal)
        Me.PanelControl2.Controls.Add(Me.txtDiscount)
        Me.PanelControl2.Controls.Add(Me.txtGrandTotal)
        Me.PanelControl2.Controls.Add(Me.lblTotal)
        Me.PanelControl2.Controls.Add(Me.lblDiscount)
        Me.PanelControl2.Controls.Add(Me.txtTotal)
        Me.PanelControl2.Controls.Add(Me.lblTax)
        Me.PanelControl2.Controls.Add(Me.txtTax)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(487, 3)
        Me.PanelControl2.Name = "PanelControl2"
        Me.TableLayoutPanel1.SetRowSpan(Me.PanelControl2, 2)
        Me.PanelControl2.Size = New System.Drawing.Size(140, 140)
        Me.PanelControl2.TabIndex = 34
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Appearance.Options.UseFont = True
        Me.lblTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTotal.Location = New System.Drawing.Point(7, 84)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(61, 24)
        Me.lblTotal.TabIndex = 22
        Me.lblTotal.Text = "Total:"
        '
        'lblTax
        '
        Me.lblTax.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblTax.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.lblTax.Appearance.Options.UseFont = True
        Me.lblTax.Appearance.Options.UseForeColor = True
        Me.lblTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTax.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTax.Location = New System.Drawing.Point(7, 56)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(61, 24)
        Me.lblTax.TabIndex = 22
        Me.lblTax.Text = "Tax:"
        '
        'btnSession
        '
        Me.btnSession.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSession.Appearance.Options.UseFont = True
        Me.btnSession.Appearance.Options.UseTextOptions = True
        Me.btnSession.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnSession.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSession.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnSession.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSession.ImageOptions.SvgImage = CType(resources.GetObject("btnSession.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSession.ImageOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.btnSession.Location = New System.Drawing.Point(84, 76)
        Me.btnSession.Name = "btnSession"
        Me.btnSession.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnSession.Size = New System.Drawing.Size(75, 67)
        Me.btnSession.TabIndex = 23
        Me.btnSession.Tag = "1"
        Me.btnSession.Text = "SESSION"
        '
        'chkIsReturn
        '
        Me.chkIsReturn.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkIsReturn.Appearance.Options.UseFont = True
        Me.chkIsReturn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkIsReturn.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.chkIsReturn.ImageOptions.SvgImage = CType(resources.GetObject("chkIsReturn.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.chkIsReturn.Location = New System.Drawing.Point(165, 76)
        Me.chkIsReturn.Name = "chkIsReturn"
        Me.chkIsReturn.Size = New System.Drawing.Size(75, 67)
        Me.chkIsReturn.TabIndex = 43
        Me.chkIsReturn.Text = "RETURN"
        '
        'btnSave
        '
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.Appearance.Options.UseTextOptions = True
        Me.btnSave.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSave.Location = New System.Drawing.Point(3, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnSave.Size = New System.Drawing.Size(75, 67)
        Me.btnSave.TabIndex = 38
        Me.btnSave.Tag = "1"
        Me.btnSave.Text = "SAVE"
        '
        'btnReset
        '
        Me.btnReset.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnReset.Appearance.Options.UseFont = True
        Me.btnReset.Appearance.Options.UseTextOptions = True
        Me.btnReset.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnReset.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReset.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.btnReset.ImageOptions.SvgImage = CType(resources.GetObject("btnReset.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnReset.Location = New System.Drawing.Point(165, 3)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnReset.Size = New System.Drawing.Size(75, 67)
        Me.btnReset.TabIndex = 25
        Me.btnReset.Tag = ""
        Me.btnReset.Text = "RESET"
        '
        'btnPending
        '
        Me.btnPending.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnPending.Appearance.Options.UseFont = True
        Me.btnPending.Appearance.Options.UseTextOptions = True
        Me.btnPending.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnPending.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPending.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnPending.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.btnPending.ImageOptions.SvgImage = CType(resources.GetObject("btnPending.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPending.Location = New System.Drawing.Point(84, 3)
        Me.btnPending.Name = "btnPending"
        Me.btnPending.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPending.Size = New System.Drawing.Size(75, 67)
        Me.btnPending.TabIndex = 39
        Me.btnPending.Tag = ""
        Me.btnPending.Text = "PENDING"
        '
        'grdCart
        '
        Me.grdCart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdCart.Location = New System.Drawing.Point(3, 82)
        Me.grdCart.MainView = Me.grdvCart
        Me.grdCart.Name = "grdCart"
        Me.grdCart.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnEdit, Me.btnDelete})
        Me.grdCart.Size = New System.Drawing.Size(632, 304)
        Me.grdCart.TabIndex = 0
        Me.grdCart.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvCart})
        '
        'grdvCart
        '
        Me.grdvCart.Appearance.FocusedRow.BackColor = System.Drawing.Color.Transparent
        Me.grdvCart.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdvCart.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProductName, Me.colUPC, Me.colSerialNo, Me.colUnitPrice, Me.colQuantity, Me.colTotalPrice, Me.colEdit, Me.colDelete})
        Me.grdvCart.GridControl = Me.grdCart
        Me.grdvCart.Name = "grdvCart"
        Me.grdvCart.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvCart.OptionsView.ShowGroupPanel = False
        Me.grdvCart.RowHeight = 30
        '
        'colProductName
        '
        Me.colProductName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.colProductName.AppearanceCell.Options.UseFont = True
        Me.colProductName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.colProductName.AppearanceHeader.Options.UseFont = True
        Me.colProductName.Caption = "Description"
        Me.colProductName.FieldName = "ProductName"
        Me.colProductName.Name = "colProductName"
        Me.colProductName.OptionsColumn.AllowEdit = False
        Me.colProductName.Visible = True
        Me.colProductName.VisibleIndex = 0
        Me.colProductName.Width = 164
        '
        'colUPC
        '
        Me.colUPC.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.colUPC.AppearanceCell.Options.UseFont = True
        Me.colUPC.Caption = "Barcode"
        Me.colUPC.FieldName = "UPC"
        Me.colUPC.Name = "colUPC"
        Me.colUPC.OptionsColumn.AllowEdit = False
        Me.colUPC.Width = 112
        '
        'colSerialNo
        '
        Me.colSerialNo.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.colSerialNo.AppearanceCell.Options.UseFont = True
        Me.colSerialNo.Caption = "Serial #"
        Me.colSerialNo.FieldName = "SerialNo"
        Me.colSerialNo.Name = "colSerialNo"
        Me.colSerialNo.OptionsColumn.AllowEdit = False
        Me.colSerialNo.Width = 182
        '
        'colUnitPrice
        '
        Me.colUnitPrice.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.colUnitPrice.AppearanceCell.Options.UseFont = True
        Me.colUnitPrice.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.colUnitPrice.AppearanceHeader.Options.UseFont = True
        Me.colUnitPrice.Caption = "U. Price"
        Me.colUnitPrice.FieldName = "UnitPrice"
        Me.colUnitPrice.MaxWidth = 80
        Me.colUnitPrice.Name = "colUnitPrice"
        Me.colUnitPrice.OptionsColumn.AllowEdit = False
        Me.colUnitPrice.Visible = True
        Me.colUnitPrice.VisibleIndex = 1
        Me.colUnitPrice.Width = 80
        '
        'colQuantity
        '
        Me.colQuantity.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.colQuantity.AppearanceCell.Options.UseFont = True
        Me.colQuantity.AppearanceCell.Options.UseTextOptions = True
        Me.colQuantity.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colQuantity.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.colQuantity.AppearanceHeader.Options.UseFont = True
        Me.colQuantity.AppearanceHeader.Options.UseTextOptions = True
        Me.colQuantity.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colQuantity.Caption = "Qty"
        Me.colQuantity.FieldName = "Quantity"
        Me.colQuantity.MaxWidth = 80
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 2
        Me.colQuantity.Width = 80
        '
        'colTotalPrice
        '
        Me.colTotalPrice.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.colTotalPrice.AppearanceCell.Options.UseFont = True
        Me.colTotalPrice.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.colTotalPrice.AppearanceHeader.Options.UseFont = True
        Me.colTotalPrice.Caption = "Amount"
        Me.colTotalPrice.FieldName = "LineTotal"
        Me.colTotalPrice.MaxWidth = 100
        Me.colTotalPrice.Name = "colTotalPrice"
        Me.colTotalPrice.OptionsColumn.AllowEdit = False
        Me.colTotalPrice.Visible = True
        Me.colTotalPrice.VisibleIndex = 3
        Me.colTotalPrice.Width = 100
        '
        'colEdit
        '
        Me.colEdit.Caption = " "
        Me.colEdit.ColumnEdit = Me.btnEdit
        Me.colEdit.MaxWidth = 35
        Me.colEdit.MinWidth = 35
        Me.colEdit.Name = "colEdit"
        Me.colEdit.Visible = True
        Me.colEdit.VisibleIndex = 4
        Me.colEdit.Width = 35
        '
        'btnEdit
        '
        Me.btnEdit.AutoHeight = False
        EditorButtonImageOptions5.Image = CType(resources.GetObject("EditorButtonImageOptions5.Image"), System.Drawing.Image)
        Me.btnEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colDelete
        '
        Me.colDelete.Caption = " "
        Me.colDelete.ColumnEdit = Me.btnDelete
        Me.colDelete.MaxWidth = 35
        Me.colDelete.MinWidth = 35
        Me.colDelete.Name = "colDelete"
        Me.colDelete.Visible = True
        Me.colDelete.VisibleIndex = 5
        Me.colDelete.Width = 35
        '
        'btnDelete
        '
        Me.btnDelete.AutoHeight = False
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        Me.btnDelete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'txtBarcodeNo
        '
        Me.txtBarcodeNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBarcodeNo.EditValue = ""
        Me.txtBarcodeNo.Location = New System.Drawing.Point(215, 46)
        Me.txtBarcodeNo.Name = "txtBarcodeNo"
        Me.txtBarcodeNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.txtBarcodeNo.Properties.Appearance.Options.UseFont = True
        Me.txtBarcodeNo.Properties.NullValuePrompt = "Scan Product Barcode..."
        Me.txtBarcodeNo.Size = New System.Drawing.Size(328, 30)
        Me.txtBarcodeNo.TabIndex = 1
        '
        'btnProductsList
        '
        Me.btnProductsList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProductsList.ImageOptions.Image = CType(resources.GetObject("btnProductsList.ImageOptions.Image"), System.Drawing.Image)
        Me.btnProductsList.Location = New System.Drawing.Point(421, 49)
        Me.btnProductsList.Name = "btnProductsList"
        Me.btnProductsList.Size = New System.Drawing.Size(99, 24)
        Me.btnProductsList.TabIndex = 17
        Me.btnProductsList.Text = "Product"
        Me.btnProductsList.Visible = False
        '
        'tmrTime
        '
        Me.tmrTime.Interval = 60000
        '
        'qbCustomer
        '
        Me.qbCustomer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qbCustomer.EditValue = -1
        Me.qbCustomer.Location = New System.Drawing.Point(215, 9)
        Me.qbCustomer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.qbCustomer.Name = "qbCustomer"
        Me.qbCustomer.QBActiveOnly = True
        Me.qbCustomer.QBEnabled = True
        Me.qbCustomer.QBParam1 = -1
        Me.qbCustomer.QBParam2 = -1
        Me.qbCustomer.QBText = ""
        Me.qbCustomer.QBType = LORSAZO.Model.Common.ListType.Customers
        Me.qbCustomer.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbCustomer.Size = New System.Drawing.Size(328, 30)
        Me.qbCustomer.TabIndex = 36
        Me.qbCustomer.TextFontSize = 14.0!
        '
        'btnCustomersList
        '
        Me.btnCustomersList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCustomersList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnCustomersList.Appearance.Options.UseFont = True
        Me.btnCustomersList.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCustomersList.ImageOptions.SvgImage = CType(resources.GetObject("btnCustomersList.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCustomersList.Location = New System.Drawing.Point(546, 10)
        Me.btnCustomersList.Name = "btnCustomersList"
        Me.btnCustomersList.Size = New System.Drawing.Size(85, 65)
        Me.btnCustomersList.TabIndex = 16
        Me.btnCustomersList.Text = "CUSTOMERS"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.btnChangeUser, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCashDrawer, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSession, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnOptions, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnReset, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSave, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPending, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkIsReturn, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl2, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPay, 4, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 389)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(630, 146)
        Me.TableLayoutPanel1.TabIndex = 44
        '
        'btnChangeUser
        '
        Me.btnChangeUser.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnChangeUser.Appearance.Options.UseFont = True
        Me.btnChangeUser.Appearance.Options.UseTextOptions = True
        Me.btnChangeUser.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnChangeUser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnChangeUser.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnChangeUser.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnChangeUser.ImageOptions.SvgImage = CType(resources.GetObject("btnChangeUser.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnChangeUser.Location = New System.Drawing.Point(246, 76)
        Me.btnChangeUser.Name = "btnChangeUser"
        Me.btnChangeUser.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnChangeUser.Size = New System.Drawing.Size(80, 67)
        Me.btnChangeUser.TabIndex = 46
        Me.btnChangeUser.Tag = "1"
        Me.btnChangeUser.Text = "LOCK"
        '
        'btnCashDrawer
        '
        Me.btnCashDrawer.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnCashDrawer.Appearance.Options.UseFont = True
        Me.btnCashDrawer.Appearance.Options.UseTextOptions = True
        Me.btnCashDrawer.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnCashDrawer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCashDrawer.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCashDrawer.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCashDrawer.ImageOptions.SvgImage = CType(resources.GetObject("btnCashDrawer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCashDrawer.Location = New System.Drawing.Point(246, 3)
        Me.btnCashDrawer.Name = "btnCashDrawer"
        Me.btnCashDrawer.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCashDrawer.Size = New System.Drawing.Size(80, 67)
        Me.btnCashDrawer.TabIndex = 45
        Me.btnCashDrawer.Tag = "1"
        Me.btnCashDrawer.Text = "OPEN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DRAWER"
        '
        'btnOptions
        '
        Me.btnOptions.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnOptions.Appearance.Options.UseFont = True
        Me.btnOptions.Appearance.Options.UseTextOptions = True
        Me.btnOptions.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnOptions.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnOptions.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOptions.ImageOptions.SvgImage = CType(resources.GetObject("btnOptions.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnOptions.Location = New System.Drawing.Point(3, 76)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnOptions.Size = New System.Drawing.Size(75, 67)
        Me.btnOptions.TabIndex = 44
        Me.btnOptions.Tag = "1"
        Me.btnOptions.Text = "OPTIONS"
        '
        'lblCurrentUser
        '
        Me.lblCurrentUser.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCurrentUser.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCurrentUser.Appearance.Options.UseFont = True
        Me.lblCurrentUser.Appearance.Options.UseForeColor = True
        Me.lblCurrentUser.Appearance.Options.UseTextOptions = True
        Me.lblCurrentUser.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCurrentUser.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblCurrentUser.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCurrentUser.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblCurrentUser.Location = New System.Drawing.Point(5, 54)
        Me.lblCurrentUser.Name = "lblCurrentUser"
        Me.lblCurrentUser.Size = New System.Drawing.Size(195, 17)
        Me.lblCurrentUser.TabIndex = 45
        Me.lblCurrentUser.Text = "Username"
        '
        'PanelControl1
        '
        Me.PanelControl1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelControl1.Controls.Add(Me.pctLogo)
        Me.PanelControl1.Controls.Add(Me.lblCurrentUser)
        Me.PanelControl1.Location = New System.Drawing.Point(5, 5)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(205, 72)
        Me.PanelControl1.TabIndex = 46
        '
        'POSCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.btnProductsList)
        Me.Controls.Add(Me.grdCart)
        Me.Controls.Add(Me.qbCustomer)
        Me.Controls.Add(Me.btnCustomersList)
        Me.Controls.Add(Me.txtBarcodeNo)
        Me.Name = "POSCtrl"
        Me.Size = New System.Drawing.Size(638, 537)
        CType(Me.txtDiscount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.grdCart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvCart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBarcodeNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnPay As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblSubTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDiscount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtGrandTotal As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblDiscount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotal As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtTax As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents pctLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSession As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdCart As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvCart As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProductName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSerialNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnitPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEdit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnDelete As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents txtBarcodeNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnProductsList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tmrTime As Timer
    Friend WithEvents qbCustomer As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents btnCustomersList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPending As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkIsReturn As DevExpress.XtraEditors.CheckButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents btnOptions As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCashDrawer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnChangeUser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblCurrentUser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AttributeFrm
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
		Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
		Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
		Me.tabProperties = New DevExpress.XtraTab.XtraTabControl()
		Me.tabText = New DevExpress.XtraTab.XtraTabPage()
		Me.txtTextLength = New DevExpress.XtraEditors.SpinEdit()
		Me.lblLength = New DevExpress.XtraEditors.LabelControl()
		Me.tabNumeric = New DevExpress.XtraTab.XtraTabPage()
		Me.txtNumericMin = New DevExpress.XtraEditors.SpinEdit()
		Me.lblDecimal = New DevExpress.XtraEditors.LabelControl()
		Me.lblMin = New DevExpress.XtraEditors.LabelControl()
		Me.lblMax = New DevExpress.XtraEditors.LabelControl()
		Me.txtNumericMax = New DevExpress.XtraEditors.SpinEdit()
		Me.txtDecimalPlaces = New DevExpress.XtraEditors.SpinEdit()
		Me.tabLookup = New DevExpress.XtraTab.XtraTabPage()
		Me.grdLookups = New DevExpress.XtraGrid.GridControl()
		Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
		Me.colValues = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.colSortNo = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.tabNothing = New DevExpress.XtraTab.XtraTabPage()
		Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
		Me.rdoAttributeType = New DevExpress.XtraEditors.RadioGroup()
		Me.ddlAttributeDisplay = New DevExpress.XtraEditors.LookUpEdit()
		Me.lblDisplay = New DevExpress.XtraEditors.LabelControl()
		Me.lblName = New DevExpress.XtraEditors.LabelControl()
		Me.txtName = New DevExpress.XtraEditors.TextEdit()
		Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
		Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
		CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.XtraTabControl1.SuspendLayout()
		Me.tabGeneral.SuspendLayout()
		CType(Me.tabProperties, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.tabProperties.SuspendLayout()
		Me.tabText.SuspendLayout()
		CType(Me.txtTextLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.tabNumeric.SuspendLayout()
		CType(Me.txtNumericMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtNumericMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtDecimalPlaces.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.tabLookup.SuspendLayout()
		CType(Me.grdLookups, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.tabNothing.SuspendLayout()
		CType(Me.rdoAttributeType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ddlAttributeDisplay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.XtraTabControl1.Size = New System.Drawing.Size(421, 284)
		Me.XtraTabControl1.TabIndex = 0
		Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
		'
		'tabGeneral
		'
		Me.tabGeneral.Controls.Add(Me.tabProperties)
		Me.tabGeneral.Controls.Add(Me.rdoAttributeType)
		Me.tabGeneral.Controls.Add(Me.ddlAttributeDisplay)
		Me.tabGeneral.Controls.Add(Me.lblDisplay)
		Me.tabGeneral.Controls.Add(Me.lblName)
		Me.tabGeneral.Controls.Add(Me.txtName)
		Me.tabGeneral.Name = "tabGeneral"
		Me.tabGeneral.Size = New System.Drawing.Size(415, 256)
		Me.tabGeneral.Text = "General"
		'
		'tabProperties
		'
		Me.tabProperties.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.tabProperties.Location = New System.Drawing.Point(140, 60)
		Me.tabProperties.Name = "tabProperties"
		Me.tabProperties.SelectedTabPage = Me.tabText
		Me.tabProperties.Size = New System.Drawing.Size(272, 195)
		Me.tabProperties.TabIndex = 35
		Me.tabProperties.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabText, Me.tabNumeric, Me.tabLookup, Me.tabNothing})
		'
		'tabText
		'
		Me.tabText.Controls.Add(Me.txtTextLength)
		Me.tabText.Controls.Add(Me.lblLength)
		Me.tabText.Name = "tabText"
		Me.tabText.Size = New System.Drawing.Size(266, 167)
		Me.tabText.Text = "Properties"
		'
		'txtTextLength
		'
		Me.txtTextLength.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtTextLength.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
		Me.txtTextLength.Location = New System.Drawing.Point(72, 12)
		Me.txtTextLength.Name = "txtTextLength"
		Me.txtTextLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.txtTextLength.Properties.MaxValue = New Decimal(New Integer() {500, 0, 0, 0})
		Me.txtTextLength.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
		Me.txtTextLength.Size = New System.Drawing.Size(190, 20)
		Me.txtTextLength.TabIndex = 30
		'
		'lblLength
		'
		Me.lblLength.Location = New System.Drawing.Point(13, 15)
		Me.lblLength.Name = "lblLength"
		Me.lblLength.Size = New System.Drawing.Size(37, 13)
		Me.lblLength.TabIndex = 25
		Me.lblLength.Text = "Length:"
		'
		'tabNumeric
		'
		Me.tabNumeric.Controls.Add(Me.txtNumericMin)
		Me.tabNumeric.Controls.Add(Me.lblDecimal)
		Me.tabNumeric.Controls.Add(Me.lblMin)
		Me.tabNumeric.Controls.Add(Me.lblMax)
		Me.tabNumeric.Controls.Add(Me.txtNumericMax)
		Me.tabNumeric.Controls.Add(Me.txtDecimalPlaces)
		Me.tabNumeric.Name = "tabNumeric"
		Me.tabNumeric.Size = New System.Drawing.Size(266, 167)
		Me.tabNumeric.Text = "Properties"
		'
		'txtNumericMin
		'
		Me.txtNumericMin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.txtNumericMin.Location = New System.Drawing.Point(72, 12)
		Me.txtNumericMin.Name = "txtNumericMin"
		Me.txtNumericMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.txtNumericMin.Size = New System.Drawing.Size(189, 20)
		Me.txtNumericMin.TabIndex = 31
		'
		'lblDecimal
		'
		Me.lblDecimal.Location = New System.Drawing.Point(13, 67)
		Me.lblDecimal.Name = "lblDecimal"
		Me.lblDecimal.Size = New System.Drawing.Size(45, 13)
		Me.lblDecimal.TabIndex = 24
		Me.lblDecimal.Text = "Decimals:"
		'
		'lblMin
		'
		Me.lblMin.Location = New System.Drawing.Point(13, 15)
		Me.lblMin.Name = "lblMin"
		Me.lblMin.Size = New System.Drawing.Size(24, 13)
		Me.lblMin.TabIndex = 24
		Me.lblMin.Text = "Min.:"
		'
		'lblMax
		'
		Me.lblMax.Location = New System.Drawing.Point(13, 41)
		Me.lblMax.Name = "lblMax"
		Me.lblMax.Size = New System.Drawing.Size(28, 13)
		Me.lblMax.TabIndex = 24
		Me.lblMax.Text = "Max.:"
		'
		'txtNumericMax
		'
		Me.txtNumericMax.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.txtNumericMax.Location = New System.Drawing.Point(72, 38)
		Me.txtNumericMax.Name = "txtNumericMax"
		Me.txtNumericMax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.txtNumericMax.Size = New System.Drawing.Size(189, 20)
		Me.txtNumericMax.TabIndex = 31
		'
		'txtDecimalPlaces
		'
		Me.txtDecimalPlaces.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
		Me.txtDecimalPlaces.Location = New System.Drawing.Point(72, 64)
		Me.txtDecimalPlaces.Name = "txtDecimalPlaces"
		Me.txtDecimalPlaces.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.txtDecimalPlaces.Properties.MaxValue = New Decimal(New Integer() {6, 0, 0, 0})
		Me.txtDecimalPlaces.Size = New System.Drawing.Size(189, 20)
		Me.txtDecimalPlaces.TabIndex = 31
		'
		'tabLookup
		'
		Me.tabLookup.Controls.Add(Me.grdLookups)
		Me.tabLookup.Name = "tabLookup"
		Me.tabLookup.Size = New System.Drawing.Size(266, 167)
		Me.tabLookup.Text = "Properties"
		'
		'grdLookups
		'
		Me.grdLookups.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.grdLookups.Location = New System.Drawing.Point(4, 3)
		Me.grdLookups.MainView = Me.grdView
		Me.grdLookups.Name = "grdLookups"
		Me.grdLookups.Size = New System.Drawing.Size(259, 135)
		Me.grdLookups.TabIndex = 33
		Me.grdLookups.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
		'
		'grdView
		'
		Me.grdView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colValues, Me.colSortNo})
		Me.grdView.GridControl = Me.grdLookups
		Me.grdView.Name = "grdView"
		Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
		Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
		Me.grdView.OptionsNavigation.AutoFocusNewRow = True
		Me.grdView.OptionsNavigation.EnterMoveNextColumn = True
		Me.grdView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
		Me.grdView.OptionsView.ShowGroupPanel = False
		'
		'colValues
		'
		Me.colValues.Caption = "Values"
		Me.colValues.FieldName = "LookupName"
		Me.colValues.Name = "colValues"
		Me.colValues.Visible = True
		Me.colValues.VisibleIndex = 0
		'
		'colSortNo
		'
		Me.colSortNo.Caption = "Order"
		Me.colSortNo.FieldName = "SortNo"
		Me.colSortNo.Name = "colSortNo"
		Me.colSortNo.Visible = True
		Me.colSortNo.VisibleIndex = 1
		'
		'tabNothing
		'
		Me.tabNothing.Controls.Add(Me.LabelControl1)
		Me.tabNothing.Name = "tabNothing"
		Me.tabNothing.Size = New System.Drawing.Size(266, 167)
		Me.tabNothing.Text = "Properties"
		'
		'LabelControl1
		'
		Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.DarkGray
		Me.LabelControl1.Appearance.Options.UseForeColor = True
		Me.LabelControl1.Location = New System.Drawing.Point(11, 14)
		Me.LabelControl1.Name = "LabelControl1"
		Me.LabelControl1.Size = New System.Drawing.Size(110, 13)
		Me.LabelControl1.TabIndex = 25
		Me.LabelControl1.Text = "No properties available"
		'
		'rdoAttributeType
		'
		Me.rdoAttributeType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.rdoAttributeType.Location = New System.Drawing.Point(5, 5)
		Me.rdoAttributeType.Name = "rdoAttributeType"
		Me.rdoAttributeType.Size = New System.Drawing.Size(129, 246)
		Me.rdoAttributeType.TabIndex = 34
		'
		'ddlAttributeDisplay
		'
		Me.ddlAttributeDisplay.Location = New System.Drawing.Point(207, 34)
		Me.ddlAttributeDisplay.Name = "ddlAttributeDisplay"
		Me.ddlAttributeDisplay.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.ddlAttributeDisplay.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
		Me.ddlAttributeDisplay.Properties.NullText = ""
		Me.ddlAttributeDisplay.Properties.ShowHeader = False
		Me.ddlAttributeDisplay.Size = New System.Drawing.Size(196, 20)
		Me.ddlAttributeDisplay.TabIndex = 20
		'
		'lblDisplay
		'
		Me.lblDisplay.Location = New System.Drawing.Point(145, 37)
		Me.lblDisplay.Name = "lblDisplay"
		Me.lblDisplay.Size = New System.Drawing.Size(38, 13)
		Me.lblDisplay.TabIndex = 19
		Me.lblDisplay.Text = "Display:"
		'
		'lblName
		'
		Me.lblName.Location = New System.Drawing.Point(145, 11)
		Me.lblName.Name = "lblName"
		Me.lblName.Size = New System.Drawing.Size(31, 13)
		Me.lblName.TabIndex = 17
		Me.lblName.Text = "Name:"
		'
		'txtName
		'
		Me.txtName.Location = New System.Drawing.Point(207, 8)
		Me.txtName.Name = "txtName"
		Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtName.Size = New System.Drawing.Size(196, 20)
		Me.txtName.TabIndex = 16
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
		Me.DetailsBarCtl1.ListName = ""
		Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
		Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
		Me.DetailsBarCtl1.PostButton = False
		Me.DetailsBarCtl1.PrintButton = False
		Me.DetailsBarCtl1.RecordId = -1
		Me.DetailsBarCtl1.Size = New System.Drawing.Size(427, 347)
		Me.DetailsBarCtl1.TabIndex = 4
		Me.DetailsBarCtl1.UnPostButton = False
		'
		'AttributeFrm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(427, 347)
		Me.Controls.Add(Me.XtraTabControl1)
		Me.Controls.Add(Me.DetailsBarCtl1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "AttributeFrm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Attribute"
		CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.XtraTabControl1.ResumeLayout(False)
		Me.tabGeneral.ResumeLayout(False)
		Me.tabGeneral.PerformLayout()
		CType(Me.tabProperties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tabProperties.ResumeLayout(False)
		Me.tabText.ResumeLayout(False)
		Me.tabText.PerformLayout()
		CType(Me.txtTextLength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tabNumeric.ResumeLayout(False)
		Me.tabNumeric.PerformLayout()
		CType(Me.txtNumericMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtNumericMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtDecimalPlaces.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tabLookup.ResumeLayout(False)
		CType(Me.grdLookups, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tabNothing.ResumeLayout(False)
		Me.tabNothing.PerformLayout()
		CType(Me.rdoAttributeType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ddlAttributeDisplay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
	Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
	Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
	Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
	Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
	Friend WithEvents lblMin As DevExpress.XtraEditors.LabelControl
	Friend WithEvents lblLength As DevExpress.XtraEditors.LabelControl
	Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
	Friend WithEvents txtNumericMin As DevExpress.XtraEditors.SpinEdit
	Friend WithEvents txtNumericMax As DevExpress.XtraEditors.SpinEdit
	Friend WithEvents txtTextLength As DevExpress.XtraEditors.SpinEdit
	Friend WithEvents ddlAttributeDisplay As DevExpress.XtraEditors.LookUpEdit
	Friend WithEvents lblDisplay As DevExpress.XtraEditors.LabelControl
	Friend WithEvents txtDecimalPlaces As DevExpress.XtraEditors.SpinEdit
	Friend WithEvents lblDecimal As DevExpress.XtraEditors.LabelControl
	Friend WithEvents lblMax As DevExpress.XtraEditors.LabelControl
	Friend WithEvents grdLookups As DevExpress.XtraGrid.GridControl
	Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents tabProperties As DevExpress.XtraTab.XtraTabControl
	Friend WithEvents tabText As DevExpress.XtraTab.XtraTabPage
	Friend WithEvents tabNumeric As DevExpress.XtraTab.XtraTabPage
	Friend WithEvents rdoAttributeType As DevExpress.XtraEditors.RadioGroup
	Friend WithEvents tabLookup As DevExpress.XtraTab.XtraTabPage
	Friend WithEvents tabNothing As DevExpress.XtraTab.XtraTabPage
	Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents colValues As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colSortNo As DevExpress.XtraGrid.Columns.GridColumn
End Class

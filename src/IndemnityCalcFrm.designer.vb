<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IndemnityCalcFrm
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IndemnityCalcFrm))
		Me.lblCalendarDays = New DevExpress.XtraEditors.LabelControl()
		Me.dtpTillDate = New DevExpress.XtraEditors.DateEdit()
		Me.dtpJoiningDate = New DevExpress.XtraEditors.DateEdit()
		Me.txtGrossBasicSalary = New DevExpress.XtraEditors.CalcEdit()
		Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
		Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
		Me.grdData = New DevExpress.XtraGrid.GridControl()
		Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
		Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.colCalDays = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.colIndDays = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.colIndProvision = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.btnCalculate = New DevExpress.XtraEditors.SimpleButton()
		Me.txtFirst5Years = New DevExpress.XtraEditors.SpinEdit()
		Me.txtAfter5Years = New DevExpress.XtraEditors.SpinEdit()
		Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
		Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
		Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
		Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
		Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
		Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
		Me.txtUnpaidLeaves = New DevExpress.XtraEditors.SpinEdit()
		Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
		Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
		Me.txtCalendarDays = New DevExpress.XtraEditors.SpinEdit()
		Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
		Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
		Me.txtNETCalDays = New DevExpress.XtraEditors.SpinEdit()
		CType(Me.dtpTillDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dtpTillDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dtpJoiningDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dtpJoiningDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtGrossBasicSalary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtFirst5Years.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtAfter5Years.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtUnpaidLeaves.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtCalendarDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtNETCalDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'lblCalendarDays
		'
		Me.lblCalendarDays.Location = New System.Drawing.Point(9, 65)
		Me.lblCalendarDays.Name = "lblCalendarDays"
		Me.lblCalendarDays.Size = New System.Drawing.Size(42, 13)
		Me.lblCalendarDays.TabIndex = 43
		Me.lblCalendarDays.Text = "Till Date:"
		'
		'dtpTillDate
		'
		Me.dtpTillDate.EditValue = Nothing
		Me.dtpTillDate.Location = New System.Drawing.Point(117, 62)
		Me.dtpTillDate.Name = "dtpTillDate"
		Me.dtpTillDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.dtpTillDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.dtpTillDate.Size = New System.Drawing.Size(113, 20)
		Me.dtpTillDate.TabIndex = 2
		'
		'dtpJoiningDate
		'
		Me.dtpJoiningDate.EditValue = Nothing
		Me.dtpJoiningDate.Location = New System.Drawing.Point(117, 36)
		Me.dtpJoiningDate.Name = "dtpJoiningDate"
		Me.dtpJoiningDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.dtpJoiningDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.dtpJoiningDate.Size = New System.Drawing.Size(113, 20)
		Me.dtpJoiningDate.TabIndex = 1
		'
		'txtGrossBasicSalary
		'
		Me.txtGrossBasicSalary.Location = New System.Drawing.Point(117, 10)
		Me.txtGrossBasicSalary.Name = "txtGrossBasicSalary"
		Me.txtGrossBasicSalary.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.txtGrossBasicSalary.Size = New System.Drawing.Size(113, 20)
		Me.txtGrossBasicSalary.TabIndex = 0
		'
		'LabelControl1
		'
		Me.LabelControl1.Location = New System.Drawing.Point(9, 39)
		Me.LabelControl1.Name = "LabelControl1"
		Me.LabelControl1.Size = New System.Drawing.Size(63, 13)
		Me.LabelControl1.TabIndex = 44
		Me.LabelControl1.Text = "Joining Date:"
		'
		'LabelControl3
		'
		Me.LabelControl3.Location = New System.Drawing.Point(9, 13)
		Me.LabelControl3.Name = "LabelControl3"
		Me.LabelControl3.Size = New System.Drawing.Size(91, 13)
		Me.LabelControl3.TabIndex = 46
		Me.LabelControl3.Text = "Gross Basic Salary:"
		'
		'grdData
		'
		Me.grdData.Location = New System.Drawing.Point(9, 232)
		Me.grdData.MainView = Me.GridView1
		Me.grdData.Name = "grdData"
		Me.grdData.Size = New System.Drawing.Size(334, 140)
		Me.grdData.TabIndex = 47
		Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
		'
		'GridView1
		'
		Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDescription, Me.colCalDays, Me.colIndDays, Me.colIndProvision})
		Me.GridView1.GridControl = Me.grdData
		Me.GridView1.Name = "GridView1"
		Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
		Me.GridView1.OptionsBehavior.Editable = False
		Me.GridView1.OptionsView.ShowFooter = True
		Me.GridView1.OptionsView.ShowGroupPanel = False
		'
		'colDescription
		'
		Me.colDescription.Caption = "Description"
		Me.colDescription.FieldName = "Description"
		Me.colDescription.Name = "colDescription"
		Me.colDescription.Visible = True
		Me.colDescription.VisibleIndex = 0
		Me.colDescription.Width = 118
		'
		'colCalDays
		'
		Me.colCalDays.Caption = "Cal. Days"
		Me.colCalDays.FieldName = "CalDays"
		Me.colCalDays.Name = "colCalDays"
		Me.colCalDays.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CalDays", "SUM={0:0.##}")})
		Me.colCalDays.Visible = True
		Me.colCalDays.VisibleIndex = 1
		Me.colCalDays.Width = 60
		'
		'colIndDays
		'
		Me.colIndDays.Caption = "Ind. Days"
		Me.colIndDays.FieldName = "IndDays"
		Me.colIndDays.Name = "colIndDays"
		Me.colIndDays.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IndDays", "SUM={0:0.##}")})
		Me.colIndDays.Visible = True
		Me.colIndDays.VisibleIndex = 2
		Me.colIndDays.Width = 61
		'
		'colIndProvision
		'
		Me.colIndProvision.Caption = "Ind. Provision"
		Me.colIndProvision.FieldName = "IndProvision"
		Me.colIndProvision.Name = "colIndProvision"
		Me.colIndProvision.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IndProvision", "SUM={0:0.##}")})
		Me.colIndProvision.Visible = True
		Me.colIndProvision.VisibleIndex = 3
		Me.colIndProvision.Width = 77
		'
		'btnCalculate
		'
		Me.btnCalculate.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
		Me.btnCalculate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.Default
		Me.btnCalculate.ImageOptions.SvgImage = CType(resources.GetObject("btnCalculate.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
		Me.btnCalculate.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
		Me.btnCalculate.Location = New System.Drawing.Point(250, 145)
		Me.btnCalculate.Name = "btnCalculate"
		Me.btnCalculate.Size = New System.Drawing.Size(89, 70)
		Me.btnCalculate.TabIndex = 6
		Me.btnCalculate.Text = "Calculate"
		'
		'txtFirst5Years
		'
		Me.txtFirst5Years.EditValue = New Decimal(New Integer() {15, 0, 0, 0})
		Me.txtFirst5Years.Location = New System.Drawing.Point(117, 166)
		Me.txtFirst5Years.Name = "txtFirst5Years"
		Me.txtFirst5Years.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.txtFirst5Years.Size = New System.Drawing.Size(79, 20)
		Me.txtFirst5Years.TabIndex = 4
		'
		'txtAfter5Years
		'
		Me.txtAfter5Years.EditValue = New Decimal(New Integer() {30, 0, 0, 0})
		Me.txtAfter5Years.Location = New System.Drawing.Point(117, 192)
		Me.txtAfter5Years.Name = "txtAfter5Years"
		Me.txtAfter5Years.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.txtAfter5Years.Size = New System.Drawing.Size(79, 20)
		Me.txtAfter5Years.TabIndex = 5
		'
		'LabelControl2
		'
		Me.LabelControl2.Location = New System.Drawing.Point(9, 169)
		Me.LabelControl2.Name = "LabelControl2"
		Me.LabelControl2.Size = New System.Drawing.Size(64, 13)
		Me.LabelControl2.TabIndex = 106
		Me.LabelControl2.Text = "First 5 Years:"
		'
		'LabelControl4
		'
		Me.LabelControl4.Location = New System.Drawing.Point(9, 195)
		Me.LabelControl4.Name = "LabelControl4"
		Me.LabelControl4.Size = New System.Drawing.Size(68, 13)
		Me.LabelControl4.TabIndex = 107
		Me.LabelControl4.Text = "After 5 Years:"
		'
		'LabelControl5
		'
		Me.LabelControl5.Location = New System.Drawing.Point(202, 169)
		Me.LabelControl5.Name = "LabelControl5"
		Me.LabelControl5.Size = New System.Drawing.Size(23, 13)
		Me.LabelControl5.TabIndex = 108
		Me.LabelControl5.Text = "days"
		'
		'LabelControl6
		'
		Me.LabelControl6.Location = New System.Drawing.Point(202, 196)
		Me.LabelControl6.Name = "LabelControl6"
		Me.LabelControl6.Size = New System.Drawing.Size(23, 13)
		Me.LabelControl6.TabIndex = 109
		Me.LabelControl6.Text = "days"
		'
		'LabelControl7
		'
		Me.LabelControl7.Location = New System.Drawing.Point(202, 117)
		Me.LabelControl7.Name = "LabelControl7"
		Me.LabelControl7.Size = New System.Drawing.Size(23, 13)
		Me.LabelControl7.TabIndex = 112
		Me.LabelControl7.Text = "days"
		'
		'LabelControl8
		'
		Me.LabelControl8.Location = New System.Drawing.Point(9, 117)
		Me.LabelControl8.Name = "LabelControl8"
		Me.LabelControl8.Size = New System.Drawing.Size(74, 13)
		Me.LabelControl8.TabIndex = 111
		Me.LabelControl8.Text = "Unpaid Leaves:"
		'
		'txtUnpaidLeaves
		'
		Me.txtUnpaidLeaves.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.txtUnpaidLeaves.Location = New System.Drawing.Point(117, 114)
		Me.txtUnpaidLeaves.Name = "txtUnpaidLeaves"
		Me.txtUnpaidLeaves.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.txtUnpaidLeaves.Size = New System.Drawing.Size(79, 20)
		Me.txtUnpaidLeaves.TabIndex = 3
		'
		'LabelControl9
		'
		Me.LabelControl9.Location = New System.Drawing.Point(202, 91)
		Me.LabelControl9.Name = "LabelControl9"
		Me.LabelControl9.Size = New System.Drawing.Size(23, 13)
		Me.LabelControl9.TabIndex = 115
		Me.LabelControl9.Text = "days"
		'
		'LabelControl10
		'
		Me.LabelControl10.Location = New System.Drawing.Point(9, 91)
		Me.LabelControl10.Name = "LabelControl10"
		Me.LabelControl10.Size = New System.Drawing.Size(74, 13)
		Me.LabelControl10.TabIndex = 114
		Me.LabelControl10.Text = "Calendar Days:"
		'
		'txtCalendarDays
		'
		Me.txtCalendarDays.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.txtCalendarDays.Location = New System.Drawing.Point(117, 88)
		Me.txtCalendarDays.Name = "txtCalendarDays"
		Me.txtCalendarDays.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.txtCalendarDays.Properties.ReadOnly = True
		Me.txtCalendarDays.Size = New System.Drawing.Size(79, 20)
		Me.txtCalendarDays.TabIndex = 113
		'
		'LabelControl11
		'
		Me.LabelControl11.Location = New System.Drawing.Point(202, 143)
		Me.LabelControl11.Name = "LabelControl11"
		Me.LabelControl11.Size = New System.Drawing.Size(23, 13)
		Me.LabelControl11.TabIndex = 118
		Me.LabelControl11.Text = "days"
		'
		'LabelControl12
		'
		Me.LabelControl12.Location = New System.Drawing.Point(9, 143)
		Me.LabelControl12.Name = "LabelControl12"
		Me.LabelControl12.Size = New System.Drawing.Size(96, 13)
		Me.LabelControl12.TabIndex = 117
		Me.LabelControl12.Text = "NET Calendar Days:"
		'
		'txtNETCalDays
		'
		Me.txtNETCalDays.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.txtNETCalDays.Location = New System.Drawing.Point(117, 140)
		Me.txtNETCalDays.Name = "txtNETCalDays"
		Me.txtNETCalDays.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.txtNETCalDays.Properties.ReadOnly = True
		Me.txtNETCalDays.Size = New System.Drawing.Size(79, 20)
		Me.txtNETCalDays.TabIndex = 116
		'
		'IndemnityCalcFrm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(351, 378)
		Me.Controls.Add(Me.LabelControl11)
		Me.Controls.Add(Me.LabelControl12)
		Me.Controls.Add(Me.txtNETCalDays)
		Me.Controls.Add(Me.LabelControl9)
		Me.Controls.Add(Me.LabelControl10)
		Me.Controls.Add(Me.txtCalendarDays)
		Me.Controls.Add(Me.LabelControl7)
		Me.Controls.Add(Me.LabelControl8)
		Me.Controls.Add(Me.txtUnpaidLeaves)
		Me.Controls.Add(Me.LabelControl6)
		Me.Controls.Add(Me.LabelControl5)
		Me.Controls.Add(Me.LabelControl4)
		Me.Controls.Add(Me.LabelControl2)
		Me.Controls.Add(Me.txtAfter5Years)
		Me.Controls.Add(Me.txtFirst5Years)
		Me.Controls.Add(Me.btnCalculate)
		Me.Controls.Add(Me.grdData)
		Me.Controls.Add(Me.LabelControl3)
		Me.Controls.Add(Me.LabelControl1)
		Me.Controls.Add(Me.lblCalendarDays)
		Me.Controls.Add(Me.dtpTillDate)
		Me.Controls.Add(Me.dtpJoiningDate)
		Me.Controls.Add(Me.txtGrossBasicSalary)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "IndemnityCalcFrm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Indemnity Calculator "
		CType(Me.dtpTillDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dtpTillDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dtpJoiningDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dtpJoiningDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtGrossBasicSalary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtFirst5Years.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtAfter5Years.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtUnpaidLeaves.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtCalendarDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtNETCalDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents txtGrossBasicSalary As DevExpress.XtraEditors.CalcEdit
	Friend WithEvents dtpJoiningDate As DevExpress.XtraEditors.DateEdit
	Friend WithEvents dtpTillDate As DevExpress.XtraEditors.DateEdit
	Friend WithEvents lblCalendarDays As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
	Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colCalDays As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colIndDays As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colIndProvision As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents btnCalculate As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents txtFirst5Years As DevExpress.XtraEditors.SpinEdit
	Friend WithEvents txtAfter5Years As DevExpress.XtraEditors.SpinEdit
	Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents txtUnpaidLeaves As DevExpress.XtraEditors.SpinEdit
	Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents txtCalendarDays As DevExpress.XtraEditors.SpinEdit
	Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents txtNETCalDays As DevExpress.XtraEditors.SpinEdit
End Class

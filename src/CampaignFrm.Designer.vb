<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CampaignFrm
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
        Me.grpExpectations = New DevExpress.XtraEditors.GroupControl()
        Me.txtResponse = New DevExpress.XtraEditors.TextEdit()
        Me.txtRevenue = New DevExpress.XtraEditors.CalcEdit()
        Me.lblRevenue = New DevExpress.XtraEditors.LabelControl()
        Me.lblResponse = New DevExpress.XtraEditors.LabelControl()
        Me.grpCost = New DevExpress.XtraEditors.GroupControl()
        Me.txtBudgeted = New DevExpress.XtraEditors.CalcEdit()
        Me.txtActual = New DevExpress.XtraEditors.CalcEdit()
        Me.lblBudgeted = New DevExpress.XtraEditors.LabelControl()
        Me.lblActual4 = New DevExpress.XtraEditors.LabelControl()
        Me.grpPeriod = New DevExpress.XtraEditors.GroupControl()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtGracePeriod = New DevExpress.XtraEditors.SpinEdit()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.lblTo = New DevExpress.XtraEditors.LabelControl()
        Me.lblGracePeriod = New DevExpress.XtraEditors.LabelControl()
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl()
        Me.ddlType = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.ddlStatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.grpExpectations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpExpectations.SuspendLayout()
        CType(Me.txtResponse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRevenue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCost.SuspendLayout()
        CType(Me.txtBudgeted.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPeriod.SuspendLayout()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGracePeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(532, 291)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.grpExpectations)
        Me.tabGeneral.Controls.Add(Me.grpCost)
        Me.tabGeneral.Controls.Add(Me.grpPeriod)
        Me.tabGeneral.Controls.Add(Me.ddlType)
        Me.tabGeneral.Controls.Add(Me.lblType)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Controls.Add(Me.lblDescription)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(526, 263)
        Me.tabGeneral.Text = "General"
        '
        'grpExpectations
        '
        Me.grpExpectations.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpExpectations.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpExpectations.AppearanceCaption.Options.UseFont = True
        Me.grpExpectations.Controls.Add(Me.txtResponse)
        Me.grpExpectations.Controls.Add(Me.txtRevenue)
        Me.grpExpectations.Controls.Add(Me.lblRevenue)
        Me.grpExpectations.Controls.Add(Me.lblResponse)
        Me.grpExpectations.Location = New System.Drawing.Point(299, 69)
        Me.grpExpectations.Name = "grpExpectations"
        Me.grpExpectations.Size = New System.Drawing.Size(221, 93)
        Me.grpExpectations.TabIndex = 4
        Me.grpExpectations.Text = "Expectations"
        '
        'txtResponse
        '
        Me.txtResponse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResponse.Location = New System.Drawing.Point(75, 57)
        Me.txtResponse.Name = "txtResponse"
        Me.txtResponse.Size = New System.Drawing.Size(140, 20)
        Me.txtResponse.TabIndex = 1
        '
        'txtRevenue
        '
        Me.txtRevenue.Location = New System.Drawing.Point(74, 31)
        Me.txtRevenue.Name = "txtRevenue"
        Me.txtRevenue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtRevenue.Size = New System.Drawing.Size(141, 20)
        Me.txtRevenue.TabIndex = 0
        '
        'lblRevenue
        '
        Me.lblRevenue.Location = New System.Drawing.Point(8, 34)
        Me.lblRevenue.Name = "lblRevenue"
        Me.lblRevenue.Size = New System.Drawing.Size(47, 13)
        Me.lblRevenue.TabIndex = 61
        Me.lblRevenue.Text = "Revenue:"
        '
        'lblResponse
        '
        Me.lblResponse.Location = New System.Drawing.Point(8, 60)
        Me.lblResponse.Name = "lblResponse"
        Me.lblResponse.Size = New System.Drawing.Size(51, 13)
        Me.lblResponse.TabIndex = 62
        Me.lblResponse.Text = "Response:"
        '
        'grpCost
        '
        Me.grpCost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpCost.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpCost.AppearanceCaption.Options.UseFont = True
        Me.grpCost.Controls.Add(Me.txtBudgeted)
        Me.grpCost.Controls.Add(Me.txtActual)
        Me.grpCost.Controls.Add(Me.lblBudgeted)
        Me.grpCost.Controls.Add(Me.lblActual4)
        Me.grpCost.Location = New System.Drawing.Point(299, 167)
        Me.grpCost.Name = "grpCost"
        Me.grpCost.Size = New System.Drawing.Size(221, 91)
        Me.grpCost.TabIndex = 5
        Me.grpCost.Text = "Cost"
        '
        'txtBudgeted
        '
        Me.txtBudgeted.Location = New System.Drawing.Point(74, 32)
        Me.txtBudgeted.Name = "txtBudgeted"
        Me.txtBudgeted.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBudgeted.Size = New System.Drawing.Size(141, 20)
        Me.txtBudgeted.TabIndex = 0
        '
        'txtActual
        '
        Me.txtActual.Location = New System.Drawing.Point(74, 58)
        Me.txtActual.Name = "txtActual"
        Me.txtActual.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtActual.Size = New System.Drawing.Size(141, 20)
        Me.txtActual.TabIndex = 1
        '
        'lblBudgeted
        '
        Me.lblBudgeted.Location = New System.Drawing.Point(8, 35)
        Me.lblBudgeted.Name = "lblBudgeted"
        Me.lblBudgeted.Size = New System.Drawing.Size(50, 13)
        Me.lblBudgeted.TabIndex = 63
        Me.lblBudgeted.Text = "Budgeted:"
        '
        'lblActual4
        '
        Me.lblActual4.Location = New System.Drawing.Point(8, 61)
        Me.lblActual4.Name = "lblActual4"
        Me.lblActual4.Size = New System.Drawing.Size(34, 13)
        Me.lblActual4.TabIndex = 64
        Me.lblActual4.Text = "Actual:"
        '
        'grpPeriod
        '
        Me.grpPeriod.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpPeriod.AppearanceCaption.Options.UseFont = True
        Me.grpPeriod.Controls.Add(Me.dtpStartDate)
        Me.grpPeriod.Controls.Add(Me.dtpEndDate)
        Me.grpPeriod.Controls.Add(Me.txtGracePeriod)
        Me.grpPeriod.Controls.Add(Me.lblStatus)
        Me.grpPeriod.Controls.Add(Me.lblTo)
        Me.grpPeriod.Controls.Add(Me.lblGracePeriod)
        Me.grpPeriod.Controls.Add(Me.lblFrom)
        Me.grpPeriod.Controls.Add(Me.ddlStatus)
        Me.grpPeriod.Location = New System.Drawing.Point(8, 69)
        Me.grpPeriod.Name = "grpPeriod"
        Me.grpPeriod.Size = New System.Drawing.Size(285, 189)
        Me.grpPeriod.TabIndex = 3
        Me.grpPeriod.Text = "Period"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Location = New System.Drawing.Point(83, 27)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Size = New System.Drawing.Size(196, 20)
        Me.dtpStartDate.TabIndex = 0
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(83, 53)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Size = New System.Drawing.Size(196, 20)
        Me.dtpEndDate.TabIndex = 1
        '
        'txtGracePeriod
        '
        Me.txtGracePeriod.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGracePeriod.Location = New System.Drawing.Point(83, 79)
        Me.txtGracePeriod.Name = "txtGracePeriod"
        Me.txtGracePeriod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtGracePeriod.Size = New System.Drawing.Size(196, 20)
        Me.txtGracePeriod.TabIndex = 2
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.Location = New System.Drawing.Point(5, 108)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(35, 13)
        Me.lblStatus.TabIndex = 55
        Me.lblStatus.Text = "Status:"
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(5, 56)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(16, 13)
        Me.lblTo.TabIndex = 68
        Me.lblTo.Text = "To:"
        '
        'lblGracePeriod
        '
        Me.lblGracePeriod.Location = New System.Drawing.Point(5, 82)
        Me.lblGracePeriod.Name = "lblGracePeriod"
        Me.lblGracePeriod.Size = New System.Drawing.Size(65, 13)
        Me.lblGracePeriod.TabIndex = 65
        Me.lblGracePeriod.Text = "Grace Period:"
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(5, 30)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(28, 13)
        Me.lblFrom.TabIndex = 67
        Me.lblFrom.Text = "From:"
        '
        'ddlType
        '
        Me.ddlType.Location = New System.Drawing.Point(91, 17)
        Me.ddlType.Name = "ddlType"
        Me.ddlType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlType.Properties.NullText = ""
        Me.ddlType.Properties.ShowHeader = False
        Me.ddlType.Size = New System.Drawing.Size(196, 20)
        Me.ddlType.TabIndex = 0
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(10, 20)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(28, 13)
        Me.lblType.TabIndex = 53
        Me.lblType.Text = "Type:"
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(91, 43)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(429, 20)
        Me.txtName.TabIndex = 1
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(10, 46)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(57, 13)
        Me.lblDescription.TabIndex = 12
        Me.lblDescription.Text = "Description:"
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'DetailsBarCtl1
        '
        Me.DetailsBarCtl1.CurrentListControl = Nothing
        Me.DetailsBarCtl1.CurrentTreeListControl = Nothing
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(538, 354)
        Me.DetailsBarCtl1.TabIndex = 4
        '
        'ddlStatus
        '
        Me.ddlStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlStatus.Location = New System.Drawing.Point(83, 105)
        Me.ddlStatus.Name = "ddlStatus"
        Me.ddlStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlStatus.Properties.PopupSizeable = True
        Me.ddlStatus.Size = New System.Drawing.Size(196, 20)
        Me.ddlStatus.TabIndex = 3
        '
        'CampaignFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(538, 354)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CampaignFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Campaign"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.grpExpectations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpExpectations.ResumeLayout(False)
        Me.grpExpectations.PerformLayout()
        CType(Me.txtResponse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRevenue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCost.ResumeLayout(False)
        Me.grpCost.PerformLayout()
        CType(Me.txtBudgeted.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPeriod.ResumeLayout(False)
        Me.grpPeriod.PerformLayout()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGracePeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblGracePeriod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblActual4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBudgeted As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblResponse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRevenue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtActual As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtBudgeted As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtGracePeriod As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtRevenue As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpExpectations As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpCost As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpPeriod As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtResponse As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ddlStatus As DevExpress.XtraEditors.ImageComboBoxEdit
End Class

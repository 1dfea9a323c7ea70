<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExchangeFrm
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
        Me.lblFromCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.lblRate = New DevExpress.XtraEditors.LabelControl()
        Me.lblToCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.dtpDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtRate = New DevExpress.XtraEditors.CalcEdit()
        Me.ddlFromCurrency = New DevExpress.XtraEditors.LookUpEdit()
        Me.ddlToCurrency = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblSample = New DevExpress.XtraEditors.LabelControl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlFromCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlToCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(427, 170)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.lblSample)
        Me.tabGeneral.Controls.Add(Me.ddlToCurrency)
        Me.tabGeneral.Controls.Add(Me.ddlFromCurrency)
        Me.tabGeneral.Controls.Add(Me.txtRate)
        Me.tabGeneral.Controls.Add(Me.dtpDate)
        Me.tabGeneral.Controls.Add(Me.lblFromCurrency)
        Me.tabGeneral.Controls.Add(Me.lblRate)
        Me.tabGeneral.Controls.Add(Me.lblToCurrency)
        Me.tabGeneral.Controls.Add(Me.lblDate)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(421, 142)
        Me.tabGeneral.Text = "General"
        '
        'lblFromCurrency
        '
        Me.lblFromCurrency.Location = New System.Drawing.Point(10, 20)
        Me.lblFromCurrency.Name = "lblFromCurrency"
        Me.lblFromCurrency.Size = New System.Drawing.Size(75, 13)
        Me.lblFromCurrency.TabIndex = 16
        Me.lblFromCurrency.Text = "From Currency:"
        '
        'lblRate
        '
        Me.lblRate.Location = New System.Drawing.Point(10, 94)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(27, 13)
        Me.lblRate.TabIndex = 10
        Me.lblRate.Text = "Rate:"
        '
        'lblToCurrency
        '
        Me.lblToCurrency.Location = New System.Drawing.Point(10, 46)
        Me.lblToCurrency.Name = "lblToCurrency"
        Me.lblToCurrency.Size = New System.Drawing.Size(63, 13)
        Me.lblToCurrency.TabIndex = 14
        Me.lblToCurrency.Text = "To Currency:"
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(10, 68)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(27, 13)
        Me.lblDate.TabIndex = 12
        Me.lblDate.Text = "Date:"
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
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.SaveAndNew = True
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(437, 233)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'dtpDate
        '
        Me.dtpDate.EditValue = Nothing
        Me.dtpDate.Location = New System.Drawing.Point(100, 65)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDate.Size = New System.Drawing.Size(300, 20)
        Me.dtpDate.TabIndex = 2
        '
        'txtRate
        '
        Me.txtRate.Location = New System.Drawing.Point(100, 91)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtRate.Size = New System.Drawing.Size(300, 20)
        Me.txtRate.TabIndex = 3
        '
        'ddlFromCurrency
        '
        Me.ddlFromCurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlFromCurrency.Location = New System.Drawing.Point(100, 13)
        Me.ddlFromCurrency.Name = "ddlFromCurrency"
        Me.ddlFromCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlFromCurrency.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlFromCurrency.Properties.NullText = ""
        Me.ddlFromCurrency.Properties.ShowHeader = False
        Me.ddlFromCurrency.Size = New System.Drawing.Size(300, 20)
        Me.ddlFromCurrency.TabIndex = 0
        '
        'ddlToCurrency
        '
        Me.ddlToCurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ddlToCurrency.Location = New System.Drawing.Point(100, 39)
        Me.ddlToCurrency.Name = "ddlToCurrency"
        Me.ddlToCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlToCurrency.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlToCurrency.Properties.NullText = ""
        Me.ddlToCurrency.Properties.ShowHeader = False
        Me.ddlToCurrency.Size = New System.Drawing.Size(300, 20)
        Me.ddlToCurrency.TabIndex = 1
        '
        'lblSample
        '
        Me.lblSample.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.lblSample.Appearance.Options.UseForeColor = True
        Me.lblSample.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblSample.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblSample.Location = New System.Drawing.Point(100, 117)
        Me.lblSample.Name = "lblSample"
        Me.lblSample.Size = New System.Drawing.Size(300, 20)
        Me.lblSample.TabIndex = 4
        '
        'ExchangeFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 233)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExchangeFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exchange Rate"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlFromCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlToCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents lblToCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents lblFromCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents ddlToCurrency As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ddlFromCurrency As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblSample As DevExpress.XtraEditors.LabelControl
End Class

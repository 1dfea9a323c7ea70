<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AttendanceFrm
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
        Me.qbEmployee = New LORSAZO.QBrowseFieldCtrl()
        Me.dtpWKDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblWorkingDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblShift2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblShift1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmployee = New DevExpress.XtraEditors.LabelControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.dtpCheckIn1 = New DevExpress.XtraEditors.TimeEdit()
        Me.dtpCheckOut1 = New DevExpress.XtraEditors.TimeEdit()
        Me.dtpCheckOut2 = New DevExpress.XtraEditors.TimeEdit()
        Me.dtpCheckIn2 = New DevExpress.XtraEditors.TimeEdit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.dtpWKDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpWKDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCheckIn1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCheckOut1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCheckOut2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCheckIn2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(350, 152)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.dtpCheckOut2)
        Me.tabGeneral.Controls.Add(Me.dtpCheckIn2)
        Me.tabGeneral.Controls.Add(Me.dtpCheckOut1)
        Me.tabGeneral.Controls.Add(Me.dtpCheckIn1)
        Me.tabGeneral.Controls.Add(Me.qbEmployee)
        Me.tabGeneral.Controls.Add(Me.dtpWKDate)
        Me.tabGeneral.Controls.Add(Me.lblWorkingDate)
        Me.tabGeneral.Controls.Add(Me.lblShift2)
        Me.tabGeneral.Controls.Add(Me.lblShift1)
        Me.tabGeneral.Controls.Add(Me.lblEmployee)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(344, 124)
        Me.tabGeneral.Text = "General"
        '
        'qbEmployee
        '
        Me.qbEmployee.EditValue = CType(-1, Long)
        Me.qbEmployee.Location = New System.Drawing.Point(107, 12)
        Me.qbEmployee.Name = "qbEmployee"
        Me.qbEmployee.QBActiveOnly = True
        Me.qbEmployee.QBEnabled = True
        Me.qbEmployee.QBParam1 = -1
        Me.qbEmployee.QBParam2 = -1
        Me.qbEmployee.QBText = ""
        Me.qbEmployee.QBType = LORSAZO.Model.Common.ListType.Employee
        Me.qbEmployee.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbEmployee.Size = New System.Drawing.Size(222, 20)
        Me.qbEmployee.TabIndex = 0
        Me.qbEmployee.TextFontSize = 8.25!
        '
        'dtpWKDate
        '
        Me.dtpWKDate.EditValue = Nothing
        Me.dtpWKDate.Location = New System.Drawing.Point(107, 38)
        Me.dtpWKDate.Name = "dtpWKDate"
        Me.dtpWKDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpWKDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpWKDate.Size = New System.Drawing.Size(222, 20)
        Me.dtpWKDate.TabIndex = 1
        '
        'lblWorkingDate
        '
        Me.lblWorkingDate.Location = New System.Drawing.Point(13, 42)
        Me.lblWorkingDate.Name = "lblWorkingDate"
        Me.lblWorkingDate.Size = New System.Drawing.Size(69, 13)
        Me.lblWorkingDate.TabIndex = 12
        Me.lblWorkingDate.Text = "Working Date:"
        '
        'lblShift2
        '
        Me.lblShift2.Location = New System.Drawing.Point(13, 94)
        Me.lblShift2.Name = "lblShift2"
        Me.lblShift2.Size = New System.Drawing.Size(35, 13)
        Me.lblShift2.TabIndex = 12
        Me.lblShift2.Text = "Shift 2:"
        '
        'lblShift1
        '
        Me.lblShift1.Location = New System.Drawing.Point(13, 68)
        Me.lblShift1.Name = "lblShift1"
        Me.lblShift1.Size = New System.Drawing.Size(35, 13)
        Me.lblShift1.TabIndex = 12
        Me.lblShift1.Text = "Shift 1:"
        '
        'lblEmployee
        '
        Me.lblEmployee.Location = New System.Drawing.Point(13, 16)
        Me.lblEmployee.Name = "lblEmployee"
        Me.lblEmployee.Size = New System.Drawing.Size(50, 13)
        Me.lblEmployee.TabIndex = 12
        Me.lblEmployee.Text = "Employee:"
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(360, 215)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'dtpCheckIn1
        '
        Me.dtpCheckIn1.EditValue = New Date(2022, 1, 4, 0, 0, 0, 0)
        Me.dtpCheckIn1.Location = New System.Drawing.Point(107, 64)
        Me.dtpCheckIn1.Name = "dtpCheckIn1"
        Me.dtpCheckIn1.Properties.BeepOnError = False
        Me.dtpCheckIn1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCheckIn1.Properties.MaskSettings.Set("mask", "t")
        Me.dtpCheckIn1.Size = New System.Drawing.Size(105, 20)
        Me.dtpCheckIn1.TabIndex = 2
        '
        'dtpCheckOut1
        '
        Me.dtpCheckOut1.EditValue = New Date(2022, 1, 4, 0, 0, 0, 0)
        Me.dtpCheckOut1.Location = New System.Drawing.Point(224, 65)
        Me.dtpCheckOut1.Name = "dtpCheckOut1"
        Me.dtpCheckOut1.Properties.BeepOnError = False
        Me.dtpCheckOut1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCheckOut1.Properties.MaskSettings.Set("mask", "t")
        Me.dtpCheckOut1.Size = New System.Drawing.Size(105, 20)
        Me.dtpCheckOut1.TabIndex = 3
        '
        'dtpCheckOut2
        '
        Me.dtpCheckOut2.EditValue = New Date(2022, 1, 4, 0, 0, 0, 0)
        Me.dtpCheckOut2.Location = New System.Drawing.Point(224, 91)
        Me.dtpCheckOut2.Name = "dtpCheckOut2"
        Me.dtpCheckOut2.Properties.BeepOnError = False
        Me.dtpCheckOut2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCheckOut2.Properties.MaskSettings.Set("mask", "t")
        Me.dtpCheckOut2.Size = New System.Drawing.Size(105, 20)
        Me.dtpCheckOut2.TabIndex = 5
        '
        'dtpCheckIn2
        '
        Me.dtpCheckIn2.EditValue = New Date(2022, 1, 4, 0, 0, 0, 0)
        Me.dtpCheckIn2.Location = New System.Drawing.Point(107, 90)
        Me.dtpCheckIn2.Name = "dtpCheckIn2"
        Me.dtpCheckIn2.Properties.BeepOnError = False
        Me.dtpCheckIn2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCheckIn2.Properties.MaskSettings.Set("mask", "t")
        Me.dtpCheckIn2.Size = New System.Drawing.Size(105, 20)
        Me.dtpCheckIn2.TabIndex = 4
        '
        'AttendanceFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 215)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AttendanceFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attenadance"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.dtpWKDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpWKDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCheckIn1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCheckOut1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCheckOut2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCheckIn2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents lblShift2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblShift1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpWKDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblWorkingDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbEmployee As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblEmployee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpCheckOut2 As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents dtpCheckIn2 As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents dtpCheckOut1 As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents dtpCheckIn1 As DevExpress.XtraEditors.TimeEdit
End Class

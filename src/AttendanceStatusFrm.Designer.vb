<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AttendanceStatusFrm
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
        Me.chkIsUnPaidLeaveDay = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIsNonWorkingDay = New DevExpress.XtraEditors.CheckEdit()
        Me.txtProjectsAttendanceValue = New DevExpress.XtraEditors.SpinEdit()
        Me.lblProjectAttValue = New DevExpress.XtraEditors.LabelControl()
        Me.lblSample = New DevExpress.XtraEditors.LabelControl()
        Me.lblFontColor = New DevExpress.XtraEditors.LabelControl()
        Me.clrForeColor = New DevExpress.XtraEditors.ColorPickEdit()
        Me.lblBackColor = New DevExpress.XtraEditors.LabelControl()
        Me.clrBackColor = New DevExpress.XtraEditors.ColorPickEdit()
        Me.lblImageIndex = New DevExpress.XtraEditors.LabelControl()
        Me.txtSortNo = New DevExpress.XtraEditors.SpinEdit()
        Me.lblSortNo = New DevExpress.XtraEditors.LabelControl()
        Me.ddlImageIndex = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.txtAttendanceValue = New DevExpress.XtraEditors.SpinEdit()
        Me.lblGroup = New DevExpress.XtraEditors.LabelControl()
        Me.txtStatusCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.chkRequireEvidence = New DevExpress.XtraEditors.CheckEdit()
        Me.lblAttValue = New DevExpress.XtraEditors.LabelControl()
        Me.lblCode = New DevExpress.XtraEditors.LabelControl()
        Me.chkHasTransportation = New DevExpress.XtraEditors.CheckEdit()
        Me.lblStatusName = New DevExpress.XtraEditors.LabelControl()
        Me.ddlGroup = New DevExpress.XtraEditors.LookUpEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.chkIsUnPaidLeaveDay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsNonWorkingDay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProjectsAttendanceValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clrForeColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clrBackColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlImageIndex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAttendanceValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatusCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRequireEvidence.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHasTransportation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(437, 273)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.chkIsUnPaidLeaveDay)
        Me.tabGeneral.Controls.Add(Me.chkIsNonWorkingDay)
        Me.tabGeneral.Controls.Add(Me.txtProjectsAttendanceValue)
        Me.tabGeneral.Controls.Add(Me.lblProjectAttValue)
        Me.tabGeneral.Controls.Add(Me.lblSample)
        Me.tabGeneral.Controls.Add(Me.lblFontColor)
        Me.tabGeneral.Controls.Add(Me.clrForeColor)
        Me.tabGeneral.Controls.Add(Me.lblBackColor)
        Me.tabGeneral.Controls.Add(Me.clrBackColor)
        Me.tabGeneral.Controls.Add(Me.lblImageIndex)
        Me.tabGeneral.Controls.Add(Me.txtSortNo)
        Me.tabGeneral.Controls.Add(Me.lblSortNo)
        Me.tabGeneral.Controls.Add(Me.ddlImageIndex)
        Me.tabGeneral.Controls.Add(Me.txtAttendanceValue)
        Me.tabGeneral.Controls.Add(Me.lblGroup)
        Me.tabGeneral.Controls.Add(Me.txtStatusCode)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Controls.Add(Me.chkRequireEvidence)
        Me.tabGeneral.Controls.Add(Me.lblAttValue)
        Me.tabGeneral.Controls.Add(Me.lblCode)
        Me.tabGeneral.Controls.Add(Me.chkHasTransportation)
        Me.tabGeneral.Controls.Add(Me.lblStatusName)
        Me.tabGeneral.Controls.Add(Me.ddlGroup)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(431, 245)
        Me.tabGeneral.Text = "General"
        '
        'chkIsUnPaidLeaveDay
        '
        Me.chkIsUnPaidLeaveDay.Location = New System.Drawing.Point(106, 168)
        Me.chkIsUnPaidLeaveDay.Name = "chkIsUnPaidLeaveDay"
        Me.chkIsUnPaidLeaveDay.Properties.Caption = "Un-Paid Day"
        Me.chkIsUnPaidLeaveDay.Size = New System.Drawing.Size(150, 19)
        Me.chkIsUnPaidLeaveDay.TabIndex = 39
        '
        'chkIsNonWorkingDay
        '
        Me.chkIsNonWorkingDay.Location = New System.Drawing.Point(106, 143)
        Me.chkIsNonWorkingDay.Name = "chkIsNonWorkingDay"
        Me.chkIsNonWorkingDay.Properties.Caption = "Non-Working Day"
        Me.chkIsNonWorkingDay.Size = New System.Drawing.Size(150, 19)
        Me.chkIsNonWorkingDay.TabIndex = 38
        '
        'txtProjectsAttendanceValue
        '
        Me.txtProjectsAttendanceValue.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtProjectsAttendanceValue.Location = New System.Drawing.Point(106, 117)
        Me.txtProjectsAttendanceValue.Name = "txtProjectsAttendanceValue"
        Me.txtProjectsAttendanceValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtProjectsAttendanceValue.Size = New System.Drawing.Size(137, 20)
        Me.txtProjectsAttendanceValue.TabIndex = 4
        '
        'lblProjectAttValue
        '
        Me.lblProjectAttValue.Location = New System.Drawing.Point(6, 120)
        Me.lblProjectAttValue.Name = "lblProjectAttValue"
        Me.lblProjectAttValue.Size = New System.Drawing.Size(94, 13)
        Me.lblProjectAttValue.TabIndex = 37
        Me.lblProjectAttValue.Text = "Projects Att. Value:"
        '
        'lblSample
        '
        Me.lblSample.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblSample.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSample.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblSample.Location = New System.Drawing.Point(348, 120)
        Me.lblSample.Name = "lblSample"
        Me.lblSample.Size = New System.Drawing.Size(29, 26)
        Me.lblSample.TabIndex = 35
        Me.lblSample.Text = "VC"
        '
        'lblFontColor
        '
        Me.lblFontColor.Location = New System.Drawing.Point(257, 94)
        Me.lblFontColor.Name = "lblFontColor"
        Me.lblFontColor.Size = New System.Drawing.Size(54, 13)
        Me.lblFontColor.TabIndex = 33
        Me.lblFontColor.Text = "Font Color:"
        '
        'clrForeColor
        '
        Me.clrForeColor.EditValue = System.Drawing.Color.Empty
        Me.clrForeColor.Location = New System.Drawing.Point(319, 91)
        Me.clrForeColor.Name = "clrForeColor"
        Me.clrForeColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.clrForeColor.Size = New System.Drawing.Size(106, 20)
        Me.clrForeColor.TabIndex = 10
        '
        'lblBackColor
        '
        Me.lblBackColor.Location = New System.Drawing.Point(257, 68)
        Me.lblBackColor.Name = "lblBackColor"
        Me.lblBackColor.Size = New System.Drawing.Size(54, 13)
        Me.lblBackColor.TabIndex = 31
        Me.lblBackColor.Text = "Back Color:"
        '
        'clrBackColor
        '
        Me.clrBackColor.EditValue = System.Drawing.Color.Empty
        Me.clrBackColor.Location = New System.Drawing.Point(319, 65)
        Me.clrBackColor.Name = "clrBackColor"
        Me.clrBackColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.clrBackColor.Size = New System.Drawing.Size(106, 20)
        Me.clrBackColor.TabIndex = 9
        '
        'lblImageIndex
        '
        Me.lblImageIndex.Location = New System.Drawing.Point(257, 42)
        Me.lblImageIndex.Name = "lblImageIndex"
        Me.lblImageIndex.Size = New System.Drawing.Size(34, 13)
        Me.lblImageIndex.TabIndex = 30
        Me.lblImageIndex.Text = "Image:"
        '
        'txtSortNo
        '
        Me.txtSortNo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSortNo.Location = New System.Drawing.Point(319, 13)
        Me.txtSortNo.Name = "txtSortNo"
        Me.txtSortNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSortNo.Size = New System.Drawing.Size(106, 20)
        Me.txtSortNo.TabIndex = 7
        '
        'lblSortNo
        '
        Me.lblSortNo.Location = New System.Drawing.Point(257, 16)
        Me.lblSortNo.Name = "lblSortNo"
        Me.lblSortNo.Size = New System.Drawing.Size(44, 13)
        Me.lblSortNo.TabIndex = 29
        Me.lblSortNo.Text = "Sort No.:"
        '
        'ddlImageIndex
        '
        Me.ddlImageIndex.Location = New System.Drawing.Point(319, 39)
        Me.ddlImageIndex.Name = "ddlImageIndex"
        Me.ddlImageIndex.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlImageIndex.Properties.PopupSizeable = True
        Me.ddlImageIndex.Size = New System.Drawing.Size(106, 20)
        Me.ddlImageIndex.TabIndex = 8
        '
        'txtAttendanceValue
        '
        Me.txtAttendanceValue.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtAttendanceValue.Location = New System.Drawing.Point(106, 91)
        Me.txtAttendanceValue.Name = "txtAttendanceValue"
        Me.txtAttendanceValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAttendanceValue.Size = New System.Drawing.Size(137, 20)
        Me.txtAttendanceValue.TabIndex = 3
        '
        'lblGroup
        '
        Me.lblGroup.Location = New System.Drawing.Point(6, 68)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(33, 13)
        Me.lblGroup.TabIndex = 25
        Me.lblGroup.Text = "Group:"
        '
        'txtStatusCode
        '
        Me.txtStatusCode.Location = New System.Drawing.Point(106, 39)
        Me.txtStatusCode.Name = "txtStatusCode"
        Me.txtStatusCode.Size = New System.Drawing.Size(137, 20)
        Me.txtStatusCode.TabIndex = 1
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(106, 13)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(137, 20)
        Me.txtName.TabIndex = 0
        '
        'chkRequireEvidence
        '
        Me.chkRequireEvidence.Location = New System.Drawing.Point(106, 218)
        Me.chkRequireEvidence.Name = "chkRequireEvidence"
        Me.chkRequireEvidence.Properties.Caption = "Require Evidence (Report)"
        Me.chkRequireEvidence.Size = New System.Drawing.Size(150, 19)
        Me.chkRequireEvidence.TabIndex = 6
        '
        'lblAttValue
        '
        Me.lblAttValue.Location = New System.Drawing.Point(6, 94)
        Me.lblAttValue.Name = "lblAttValue"
        Me.lblAttValue.Size = New System.Drawing.Size(52, 13)
        Me.lblAttValue.TabIndex = 12
        Me.lblAttValue.Text = "Att. Value:"
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(6, 42)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(29, 13)
        Me.lblCode.TabIndex = 12
        Me.lblCode.Text = "Code:"
        '
        'chkHasTransportation
        '
        Me.chkHasTransportation.Location = New System.Drawing.Point(106, 193)
        Me.chkHasTransportation.Name = "chkHasTransportation"
        Me.chkHasTransportation.Properties.Caption = "Has Transportation"
        Me.chkHasTransportation.Size = New System.Drawing.Size(150, 19)
        Me.chkHasTransportation.TabIndex = 5
        '
        'lblStatusName
        '
        Me.lblStatusName.Location = New System.Drawing.Point(6, 16)
        Me.lblStatusName.Name = "lblStatusName"
        Me.lblStatusName.Size = New System.Drawing.Size(65, 13)
        Me.lblStatusName.TabIndex = 12
        Me.lblStatusName.Text = "Status Name:"
        '
        'ddlGroup
        '
        Me.ddlGroup.Location = New System.Drawing.Point(106, 65)
        Me.ddlGroup.Name = "ddlGroup"
        Me.ddlGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlGroup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlGroup.Properties.NullText = ""
        Me.ddlGroup.Properties.ShowFooter = False
        Me.ddlGroup.Properties.ShowHeader = False
        Me.ddlGroup.Properties.ShowLines = False
        Me.ddlGroup.Size = New System.Drawing.Size(137, 20)
        Me.ddlGroup.TabIndex = 2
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
        Me.DetailsBarCtl1.ListName = Nothing
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(447, 336)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'AttendanceStatusFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 336)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AttendanceStatusFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attendance Status"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.chkIsUnPaidLeaveDay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsNonWorkingDay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProjectsAttendanceValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clrForeColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clrBackColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSortNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlImageIndex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAttendanceValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatusCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRequireEvidence.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHasTransportation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents lblStatusName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkHasTransportation As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblGroup As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkRequireEvidence As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtStatusCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAttendanceValue As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblAttValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblImageIndex As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSortNo As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblSortNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlImageIndex As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents ddlGroup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblFontColor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents clrForeColor As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents lblBackColor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents clrBackColor As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents lblSample As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProjectsAttendanceValue As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblProjectAttValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkIsUnPaidLeaveDay As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIsNonWorkingDay As DevExpress.XtraEditors.CheckEdit
End Class

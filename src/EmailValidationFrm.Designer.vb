<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmailValidationFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmailValidationFrm))
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRecordName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmailValidationStatusId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnStart = New DevExpress.XtraEditors.SimpleButton()
        Me.btnStop = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.prgBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ddlEmailValidationStatus = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prgBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlEmailValidationStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdData
        '
        Me.grdData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdData.Location = New System.Drawing.Point(2, 45)
        Me.grdData.MainView = Me.GridView1
        Me.grdData.Name = "grdData"
        Me.grdData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlEmailValidationStatus})
        Me.grdData.Size = New System.Drawing.Size(1053, 510)
        Me.grdData.TabIndex = 0
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRecordName, Me.colEmail, Me.colEmailValidationStatusId})
        Me.GridView1.GridControl = Me.grdData
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsFind.AlwaysVisible = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colRecordName
        '
        Me.colRecordName.Caption = "Prospect Name"
        Me.colRecordName.FieldName = "RecordName"
        Me.colRecordName.Name = "colRecordName"
        Me.colRecordName.Visible = True
        Me.colRecordName.VisibleIndex = 0
        '
        'colEmail
        '
        Me.colEmail.Caption = "Email"
        Me.colEmail.FieldName = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 1
        '
        'colEmailValidationStatusId
        '
        Me.colEmailValidationStatusId.Caption = "Result"
        Me.colEmailValidationStatusId.ColumnEdit = Me.ddlEmailValidationStatus
        Me.colEmailValidationStatusId.FieldName = "EmailValidationStatusId"
        Me.colEmailValidationStatusId.Name = "colEmailValidationStatusId"
        Me.colEmailValidationStatusId.Visible = True
        Me.colEmailValidationStatusId.VisibleIndex = 2
        '
        'btnStart
        '
        Me.btnStart.Enabled = False
        Me.btnStart.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnStart.ImageOptions.SvgImage = CType(resources.GetObject("btnStart.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnStart.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnStart.Location = New System.Drawing.Point(89, 9)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(78, 28)
        Me.btnStart.TabIndex = 1
        Me.btnStart.Text = "Start"
        '
        'btnStop
        '
        Me.btnStop.Enabled = False
        Me.btnStop.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnStop.ImageOptions.SvgImage = CType(resources.GetObject("btnStop.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnStop.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnStop.Location = New System.Drawing.Point(170, 9)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(78, 28)
        Me.btnStop.TabIndex = 2
        Me.btnStop.Text = "Stop"
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSave.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnSave.Location = New System.Drawing.Point(251, 9)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(78, 28)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "Save"
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnRefresh.Location = New System.Drawing.Point(8, 9)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(78, 28)
        Me.btnRefresh.TabIndex = 4
        Me.btnRefresh.Text = "Refresh"
        '
        'prgBar
        '
        Me.prgBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prgBar.Location = New System.Drawing.Point(785, 12)
        Me.prgBar.Name = "prgBar"
        Me.prgBar.Properties.PercentView = False
        Me.prgBar.Properties.ShowTitle = True
        Me.prgBar.Size = New System.Drawing.Size(261, 18)
        Me.prgBar.TabIndex = 5
        Me.prgBar.Visible = False
        '
        'ddlEmailValidationStatus
        '
        Me.ddlEmailValidationStatus.AutoHeight = False
        Me.ddlEmailValidationStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlEmailValidationStatus.Name = "ddlEmailValidationStatus"
        '
        'EmailValidationFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1058, 560)
        Me.Controls.Add(Me.prgBar)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.grdData)
        Me.Name = "EmailValidationFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Email Validation"
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prgBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlEmailValidationStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnStart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnStop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colRecordName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmailValidationStatusId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents prgBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ddlEmailValidationStatus As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
End Class

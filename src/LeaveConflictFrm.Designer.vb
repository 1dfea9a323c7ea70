<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LeaveConflictFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LeaveConflictFrm))
        Me.grdLeaveDays = New DevExpress.XtraGrid.GridControl()
        Me.grdvLeaveDays = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colWKDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatusId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlAttendanceStatus = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.lblAlert = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdLeaveDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvLeaveDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlAttendanceStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdLeaveDays
        '
        Me.grdLeaveDays.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdLeaveDays.Location = New System.Drawing.Point(5, 27)
        Me.grdLeaveDays.MainView = Me.grdvLeaveDays
        Me.grdLeaveDays.Name = "grdLeaveDays"
        Me.grdLeaveDays.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlAttendanceStatus})
        Me.grdLeaveDays.Size = New System.Drawing.Size(299, 228)
        Me.grdLeaveDays.TabIndex = 23
        Me.grdLeaveDays.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvLeaveDays})
        '
        'grdvLeaveDays
        '
        Me.grdvLeaveDays.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colWKDate, Me.colStatusId})
        Me.grdvLeaveDays.GridControl = Me.grdLeaveDays
        Me.grdvLeaveDays.Name = "grdvLeaveDays"
        Me.grdvLeaveDays.OptionsBehavior.Editable = False
        Me.grdvLeaveDays.OptionsView.ShowGroupPanel = False
        Me.grdvLeaveDays.OptionsView.ShowIndicator = False
        '
        'colWKDate
        '
        Me.colWKDate.AppearanceCell.Options.UseTextOptions = True
        Me.colWKDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colWKDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colWKDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colWKDate.Caption = "Date"
        Me.colWKDate.FieldName = "WKDate"
        Me.colWKDate.Name = "colWKDate"
        Me.colWKDate.Visible = True
        Me.colWKDate.VisibleIndex = 0
        Me.colWKDate.Width = 82
        '
        'colStatusId
        '
        Me.colStatusId.AppearanceCell.Options.UseTextOptions = True
        Me.colStatusId.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colStatusId.AppearanceHeader.Options.UseTextOptions = True
        Me.colStatusId.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colStatusId.Caption = "Status"
        Me.colStatusId.ColumnEdit = Me.ddlAttendanceStatus
        Me.colStatusId.FieldName = "StatusId"
        Me.colStatusId.Name = "colStatusId"
        Me.colStatusId.Visible = True
        Me.colStatusId.VisibleIndex = 1
        Me.colStatusId.Width = 128
        '
        'ddlAttendanceStatus
        '
        Me.ddlAttendanceStatus.AutoHeight = False
        Me.ddlAttendanceStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlAttendanceStatus.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlAttendanceStatus.Name = "ddlAttendanceStatus"
        Me.ddlAttendanceStatus.NullText = ""
        Me.ddlAttendanceStatus.ShowFooter = False
        Me.ddlAttendanceStatus.ShowHeader = False
        Me.ddlAttendanceStatus.ShowLines = False
        '
        'lblAlert
        '
        Me.lblAlert.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAlert.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblAlert.Appearance.Image = CType(resources.GetObject("lblAlert.Appearance.Image"), System.Drawing.Image)
        Me.lblAlert.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAlert.Appearance.Options.UseFont = True
        Me.lblAlert.Appearance.Options.UseForeColor = True
        Me.lblAlert.Appearance.Options.UseImage = True
        Me.lblAlert.Appearance.Options.UseImageAlign = True
        Me.lblAlert.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblAlert.Location = New System.Drawing.Point(0, 4)
        Me.lblAlert.Name = "lblAlert"
        Me.lblAlert.Size = New System.Drawing.Size(301, 20)
        Me.lblAlert.TabIndex = 33
        Me.lblAlert.Text = "Leave has a conflict with the following leave days:"
        '
        'LeaveConflictFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(309, 259)
        Me.Controls.Add(Me.lblAlert)
        Me.Controls.Add(Me.grdLeaveDays)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LeaveConflictFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Leave Conflict"
        CType(Me.grdLeaveDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvLeaveDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlAttendanceStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdLeaveDays As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvLeaveDays As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colWKDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatusId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlAttendanceStatus As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents lblAlert As DevExpress.XtraEditors.LabelControl
End Class

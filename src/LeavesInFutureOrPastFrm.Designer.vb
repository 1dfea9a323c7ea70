<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LeavesInFutureOrPastFrm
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LeavesInFutureOrPastFrm))
    Me.grdFutureLeaves = New DevExpress.XtraGrid.GridControl()
    Me.grdvLeaveDays = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.colFromDate = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colLeaveStatus = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.ddlStatus = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Me.colToDate = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.btnYes = New DevExpress.XtraEditors.SimpleButton()
    Me.btnNo = New DevExpress.XtraEditors.SimpleButton()
    Me.grdPastLeaves = New DevExpress.XtraGrid.GridControl()
    Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.colFromDate2 = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.ddlStatus2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Me.colToDate2 = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
    Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
    CType(Me.grdFutureLeaves, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.grdvLeaveDays, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ddlStatus, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.grdPastLeaves, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ddlStatus2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SplitContainerControl1.Panel1.SuspendLayout()
    CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SplitContainerControl1.Panel2.SuspendLayout()
    Me.SplitContainerControl1.SuspendLayout()
    Me.SuspendLayout()
    '
    'grdFutureLeaves
    '
    Me.grdFutureLeaves.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.grdFutureLeaves.Location = New System.Drawing.Point(5, 23)
    Me.grdFutureLeaves.MainView = Me.grdvLeaveDays
    Me.grdFutureLeaves.Name = "grdFutureLeaves"
    Me.grdFutureLeaves.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlStatus})
    Me.grdFutureLeaves.Size = New System.Drawing.Size(350, 104)
    Me.grdFutureLeaves.TabIndex = 23
    Me.grdFutureLeaves.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvLeaveDays})
    '
    'grdvLeaveDays
    '
    Me.grdvLeaveDays.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFromDate, Me.colLeaveStatus, Me.colToDate})
    Me.grdvLeaveDays.GridControl = Me.grdFutureLeaves
    Me.grdvLeaveDays.Name = "grdvLeaveDays"
    Me.grdvLeaveDays.OptionsBehavior.Editable = False
    Me.grdvLeaveDays.OptionsDetail.EnableMasterViewMode = False
    Me.grdvLeaveDays.OptionsView.ShowGroupPanel = False
    Me.grdvLeaveDays.OptionsView.ShowIndicator = False
    '
    'colFromDate
    '
    Me.colFromDate.AppearanceCell.Options.UseTextOptions = True
    Me.colFromDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colFromDate.AppearanceHeader.Options.UseTextOptions = True
    Me.colFromDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colFromDate.Caption = "From"
    Me.colFromDate.FieldName = "FromDate"
    Me.colFromDate.Name = "colFromDate"
    Me.colFromDate.Visible = True
    Me.colFromDate.VisibleIndex = 0
    Me.colFromDate.Width = 82
    '
    'colLeaveStatus
    '
    Me.colLeaveStatus.AppearanceCell.Options.UseTextOptions = True
    Me.colLeaveStatus.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colLeaveStatus.AppearanceHeader.Options.UseTextOptions = True
    Me.colLeaveStatus.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colLeaveStatus.Caption = "Status"
    Me.colLeaveStatus.ColumnEdit = Me.ddlStatus
    Me.colLeaveStatus.FieldName = "LeaveStatusId"
    Me.colLeaveStatus.Name = "colLeaveStatus"
    Me.colLeaveStatus.Visible = True
    Me.colLeaveStatus.VisibleIndex = 2
    Me.colLeaveStatus.Width = 128
    '
    'ddlStatus
    '
    Me.ddlStatus.AutoHeight = False
    Me.ddlStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.ddlStatus.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
    Me.ddlStatus.Name = "ddlStatus"
    Me.ddlStatus.NullText = ""
    Me.ddlStatus.ShowFooter = False
    Me.ddlStatus.ShowHeader = False
    Me.ddlStatus.ShowLines = False
    '
    'colToDate
    '
    Me.colToDate.Caption = "To"
    Me.colToDate.FieldName = "ToDate"
    Me.colToDate.Name = "colToDate"
    Me.colToDate.Visible = True
    Me.colToDate.VisibleIndex = 1
    '
    'btnYes
    '
    Me.btnYes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnYes.Location = New System.Drawing.Point(206, 318)
    Me.btnYes.Name = "btnYes"
    Me.btnYes.Size = New System.Drawing.Size(75, 23)
    Me.btnYes.TabIndex = 34
    Me.btnYes.Text = "Yes"
    '
    'btnNo
    '
    Me.btnNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnNo.Location = New System.Drawing.Point(286, 318)
    Me.btnNo.Name = "btnNo"
    Me.btnNo.Size = New System.Drawing.Size(75, 23)
    Me.btnNo.TabIndex = 35
    Me.btnNo.Text = "No"
    '
    'grdPastLeaves
    '
    Me.grdPastLeaves.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.grdPastLeaves.Location = New System.Drawing.Point(3, 24)
    Me.grdPastLeaves.MainView = Me.GridView1
    Me.grdPastLeaves.Name = "grdPastLeaves"
    Me.grdPastLeaves.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlStatus2})
    Me.grdPastLeaves.Size = New System.Drawing.Size(352, 138)
    Me.grdPastLeaves.TabIndex = 36
    Me.grdPastLeaves.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
    '
    'GridView1
    '
    Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFromDate2, Me.GridColumn2, Me.colToDate2})
    Me.GridView1.GridControl = Me.grdPastLeaves
    Me.GridView1.Name = "GridView1"
    Me.GridView1.OptionsBehavior.Editable = False
    Me.GridView1.OptionsDetail.EnableMasterViewMode = False
    Me.GridView1.OptionsView.ShowGroupPanel = False
    Me.GridView1.OptionsView.ShowIndicator = False
    '
    'colFromDate2
    '
    Me.colFromDate2.AppearanceCell.Options.UseTextOptions = True
    Me.colFromDate2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colFromDate2.AppearanceHeader.Options.UseTextOptions = True
    Me.colFromDate2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colFromDate2.Caption = "From"
    Me.colFromDate2.FieldName = "FromDate"
    Me.colFromDate2.Name = "colFromDate2"
    Me.colFromDate2.Visible = True
    Me.colFromDate2.VisibleIndex = 0
    Me.colFromDate2.Width = 82
    '
    'GridColumn2
    '
    Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
    Me.GridColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
    Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.GridColumn2.Caption = "Status"
    Me.GridColumn2.ColumnEdit = Me.ddlStatus2
    Me.GridColumn2.FieldName = "LeaveStatusId"
    Me.GridColumn2.Name = "GridColumn2"
    Me.GridColumn2.Visible = True
    Me.GridColumn2.VisibleIndex = 2
    Me.GridColumn2.Width = 128
    '
    'ddlStatus2
    '
    Me.ddlStatus2.AutoHeight = False
    Me.ddlStatus2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.ddlStatus2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
    Me.ddlStatus2.Name = "ddlStatus2"
    Me.ddlStatus2.NullText = ""
    Me.ddlStatus2.ShowFooter = False
    Me.ddlStatus2.ShowHeader = False
    Me.ddlStatus2.ShowLines = False
    '
    'colToDate2
    '
    Me.colToDate2.Caption = "To"
    Me.colToDate2.FieldName = "ToDate"
    Me.colToDate2.Name = "colToDate2"
    Me.colToDate2.Visible = True
    Me.colToDate2.VisibleIndex = 1
    '
    'SplitContainerControl1
    '
    Me.SplitContainerControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.SplitContainerControl1.Horizontal = False
    Me.SplitContainerControl1.Location = New System.Drawing.Point(3, 12)
    Me.SplitContainerControl1.Name = "SplitContainerControl1"
    '
    'SplitContainerControl1.Panel1
    '
    Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl3)
    Me.SplitContainerControl1.Panel1.Controls.Add(Me.grdFutureLeaves)
    Me.SplitContainerControl1.Panel1.Text = "Panel1"
    '
    'SplitContainerControl1.Panel2
    '
    Me.SplitContainerControl1.Panel2.Controls.Add(Me.LabelControl4)
    Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdPastLeaves)
    Me.SplitContainerControl1.Panel2.Text = "Panel2"
    Me.SplitContainerControl1.Size = New System.Drawing.Size(358, 300)
    Me.SplitContainerControl1.SplitterPosition = 132
    Me.SplitContainerControl1.TabIndex = 37
    '
    'LabelControl2
    '
    Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Red
    Me.LabelControl2.Appearance.Image = CType(resources.GetObject("LabelControl2.Appearance.Image"), System.Drawing.Image)
    Me.LabelControl2.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.LabelControl2.Appearance.Options.UseFont = True
    Me.LabelControl2.Appearance.Options.UseForeColor = True
    Me.LabelControl2.Appearance.Options.UseImage = True
    Me.LabelControl2.Appearance.Options.UseImageAlign = True
    Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
    Me.LabelControl2.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
    Me.LabelControl2.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
    Me.LabelControl2.Location = New System.Drawing.Point(8, 320)
    Me.LabelControl2.Name = "LabelControl2"
    Me.LabelControl2.Size = New System.Drawing.Size(166, 20)
    Me.LabelControl2.TabIndex = 38
    Me.LabelControl2.Text = "Are you sure to continue?"
    '
    'LabelControl3
    '
    Me.LabelControl3.Location = New System.Drawing.Point(5, 4)
    Me.LabelControl3.Name = "LabelControl3"
    Me.LabelControl3.Size = New System.Drawing.Size(189, 13)
    Me.LabelControl3.TabIndex = 34
    Me.LabelControl3.Text = "Future Leaves need to be recalculated."
    '
    'LabelControl4
    '
    Me.LabelControl4.Location = New System.Drawing.Point(5, 5)
    Me.LabelControl4.Name = "LabelControl4"
    Me.LabelControl4.Size = New System.Drawing.Size(156, 13)
    Me.LabelControl4.TabIndex = 38
    Me.LabelControl4.Text = "Previous Leaves still in progress."
    '
    'LeavesInFutureOrPastFrm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(366, 346)
    Me.Controls.Add(Me.LabelControl2)
    Me.Controls.Add(Me.SplitContainerControl1)
    Me.Controls.Add(Me.btnNo)
    Me.Controls.Add(Me.btnYes)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "LeavesInFutureOrPastFrm"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Leaves to be recalculated"
    CType(Me.grdFutureLeaves, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.grdvLeaveDays, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ddlStatus, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.grdPastLeaves, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ddlStatus2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SplitContainerControl1.Panel1.ResumeLayout(False)
    Me.SplitContainerControl1.Panel1.PerformLayout()
    CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SplitContainerControl1.Panel2.ResumeLayout(False)
    Me.SplitContainerControl1.Panel2.PerformLayout()
    CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SplitContainerControl1.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents grdFutureLeaves As DevExpress.XtraGrid.GridControl
  Friend WithEvents grdvLeaveDays As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents colFromDate As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colLeaveStatus As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents ddlStatus As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
  Friend WithEvents colToDate As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents btnYes As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents btnNo As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents grdPastLeaves As DevExpress.XtraGrid.GridControl
  Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents colFromDate2 As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents ddlStatus2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
  Friend WithEvents colToDate2 As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
  Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
End Class

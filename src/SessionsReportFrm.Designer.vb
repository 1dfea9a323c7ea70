<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SessionsReportFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SessionsReportFrm))
        Me.grdSessions = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDisplayName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTicketNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSessionStart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIPAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSessionEnd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVersionNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientAppTypeId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.qbUser = New LORSAZO.QBrowseFieldCtrl()
        Me.lblUser = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpFrom = New DevExpress.XtraEditors.DateEdit()
        Me.dtpTo = New DevExpress.XtraEditors.DateEdit()
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl()
        Me.lblTo = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdSessions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdSessions
        '
        Me.grdSessions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdSessions.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdSessions.Location = New System.Drawing.Point(1, 36)
        Me.grdSessions.MainView = Me.GridView1
        Me.grdSessions.Name = "grdSessions"
        Me.grdSessions.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.grdSessions.Size = New System.Drawing.Size(811, 341)
        Me.grdSessions.TabIndex = 8
        Me.grdSessions.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDisplayName, Me.colTicketNo, Me.colSessionStart, Me.colIPAddress, Me.colSessionEnd, Me.colVersionNo, Me.colClientAppTypeId})
        Me.GridView1.GridControl = Me.grdSessions
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colDisplayName
        '
        Me.colDisplayName.Caption = "User"
        Me.colDisplayName.FieldName = "DisplayName"
        Me.colDisplayName.Name = "colDisplayName"
        Me.colDisplayName.Visible = True
        Me.colDisplayName.VisibleIndex = 0
        '
        'colTicketNo
        '
        Me.colTicketNo.Caption = "Ticket #"
        Me.colTicketNo.FieldName = "TicketNo"
        Me.colTicketNo.Name = "colTicketNo"
        Me.colTicketNo.Visible = True
        Me.colTicketNo.VisibleIndex = 1
        Me.colTicketNo.Width = 89
        '
        'colSessionStart
        '
        Me.colSessionStart.Caption = "Started"
        Me.colSessionStart.FieldName = "SessionStart"
        Me.colSessionStart.Name = "colSessionStart"
        Me.colSessionStart.Visible = True
        Me.colSessionStart.VisibleIndex = 2
        Me.colSessionStart.Width = 89
        '
        'colIPAddress
        '
        Me.colIPAddress.Caption = "IP Address"
        Me.colIPAddress.FieldName = "IPAddress"
        Me.colIPAddress.Name = "colIPAddress"
        Me.colIPAddress.Visible = True
        Me.colIPAddress.VisibleIndex = 4
        Me.colIPAddress.Width = 94
        '
        'colSessionEnd
        '
        Me.colSessionEnd.Caption = "Finished"
        Me.colSessionEnd.FieldName = "SessionEnd"
        Me.colSessionEnd.Name = "colSessionEnd"
        Me.colSessionEnd.Visible = True
        Me.colSessionEnd.VisibleIndex = 3
        '
        'colVersionNo
        '
        Me.colVersionNo.Caption = "Version"
        Me.colVersionNo.FieldName = "VersionNo"
        Me.colVersionNo.Name = "colVersionNo"
        Me.colVersionNo.Visible = True
        Me.colVersionNo.VisibleIndex = 5
        '
        'colClientAppTypeId
        '
        Me.colClientAppTypeId.Caption = "App. Type"
        Me.colClientAppTypeId.FieldName = "ClientAppTypeName"
        Me.colClientAppTypeId.Name = "colClientAppTypeId"
        Me.colClientAppTypeId.Visible = True
        Me.colClientAppTypeId.VisibleIndex = 6
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 0)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'qbUser
        '
        Me.qbUser.EditValue = -1
        Me.qbUser.Location = New System.Drawing.Point(45, 9)
        Me.qbUser.Name = "qbUser"
        Me.qbUser.QBActiveOnly = True
        Me.qbUser.QBEnabled = True
        Me.qbUser.QBParam1 = -1
        Me.qbUser.QBParam2 = -1
        Me.qbUser.QBText = ""
        Me.qbUser.QBType = LORSAZO.Model.Common.ListType.User
        Me.qbUser.QBView = LORSAZO.QuickBrowseView.ListView
        Me.qbUser.Size = New System.Drawing.Size(199, 20)
        Me.qbUser.TabIndex = 9
        Me.qbUser.TextFontSize = 8.25!
        '
        'lblUser
        '
        Me.lblUser.Location = New System.Drawing.Point(9, 13)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(26, 13)
        Me.lblUser.TabIndex = 10
        Me.lblUser.Text = "User:"
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageOptions.Image = CType(resources.GetObject("btnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.Location = New System.Drawing.Point(528, 8)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(77, 23)
        Me.btnRefresh.TabIndex = 11
        Me.btnRefresh.Text = "Refresh"
        '
        'dtpFrom
        '
        Me.dtpFrom.EditValue = Nothing
        Me.dtpFrom.Location = New System.Drawing.Point(294, 9)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Size = New System.Drawing.Size(100, 20)
        Me.dtpFrom.TabIndex = 12
        '
        'dtpTo
        '
        Me.dtpTo.EditValue = Nothing
        Me.dtpTo.Location = New System.Drawing.Point(422, 9)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Size = New System.Drawing.Size(100, 20)
        Me.dtpTo.TabIndex = 13
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(262, 13)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(28, 13)
        Me.lblFrom.TabIndex = 14
        Me.lblFrom.Text = "From:"
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(400, 13)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(16, 13)
        Me.lblTo.TabIndex = 15
        Me.lblTo.Text = "To:"
        '
        'SessionsReportFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(814, 377)
        Me.Controls.Add(Me.lblTo)
        Me.Controls.Add(Me.lblFrom)
        Me.Controls.Add(Me.dtpTo)
        Me.Controls.Add(Me.dtpFrom)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.lblUser)
        Me.Controls.Add(Me.qbUser)
        Me.Controls.Add(Me.grdSessions)
        Me.Name = "SessionsReportFrm"
        Me.Text = "Sessions Report"
        CType(Me.grdSessions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdSessions As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTicketNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSessionStart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIPAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colSessionEnd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVersionNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientAppTypeId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qbUser As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblUser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colDisplayName As DevExpress.XtraGrid.Columns.GridColumn
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppointmentWeekFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppointmentWeekFrm))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.btnRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.tmTo = New DevExpress.XtraEditors.TimeEdit()
        Me.tmFrom = New DevExpress.XtraEditors.TimeEdit()
        Me.grdDays = New DevExpress.XtraGrid.GridControl()
        Me.grdvDays = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colWeekDayId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlWeekday = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddlShiftDayType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.tsTime = New DevExpress.XtraEditors.Repository.RepositoryItemTimeSpanEdit()
        Me.grdSlots = New DevExpress.XtraGrid.GridControl()
        Me.grdvSlots = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSlotName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFromTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colToTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tmFromTime = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.tmToTime = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.chkIsActive = New DevExpress.XtraEditors.CheckEdit()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.lblName = New DevExpress.XtraEditors.LabelControl()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.tmTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlWeekday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlShiftDayType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSlots, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvSlots, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmFromTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmToTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(558, 350)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.btnRemove)
        Me.tabGeneral.Controls.Add(Me.btnAdd)
        Me.tabGeneral.Controls.Add(Me.tmTo)
        Me.tabGeneral.Controls.Add(Me.tmFrom)
        Me.tabGeneral.Controls.Add(Me.grdDays)
        Me.tabGeneral.Controls.Add(Me.grdSlots)
        Me.tabGeneral.Controls.Add(Me.chkIsActive)
        Me.tabGeneral.Controls.Add(Me.txtName)
        Me.tabGeneral.Controls.Add(Me.lblName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(552, 322)
        Me.tabGeneral.Text = "General"
        '
        'btnRemove
        '
        Me.btnRemove.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnRemove.ImageOptions.SvgImage = CType(resources.GetObject("btnRemove.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRemove.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRemove.Location = New System.Drawing.Point(470, 37)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(68, 23)
        Me.btnRemove.TabIndex = 36
        Me.btnRemove.Text = "Remove"
        '
        'btnAdd
        '
        Me.btnAdd.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnAdd.ImageOptions.SvgImage = CType(resources.GetObject("btnAdd.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAdd.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnAdd.Location = New System.Drawing.Point(396, 36)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(68, 23)
        Me.btnAdd.TabIndex = 35
        Me.btnAdd.Text = "Add"
        '
        'tmTo
        '
        Me.tmTo.EditValue = New Date(2021, 6, 13, 0, 0, 0, 0)
        Me.tmTo.Location = New System.Drawing.Point(273, 39)
        Me.tmTo.Name = "tmTo"
        Me.tmTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmTo.Size = New System.Drawing.Size(101, 20)
        Me.tmTo.TabIndex = 34
        '
        'tmFrom
        '
        Me.tmFrom.EditValue = New Date(2021, 6, 13, 0, 0, 0, 0)
        Me.tmFrom.Location = New System.Drawing.Point(167, 39)
        Me.tmFrom.Name = "tmFrom"
        Me.tmFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmFrom.Size = New System.Drawing.Size(101, 20)
        Me.tmFrom.TabIndex = 33
        '
        'grdDays
        '
        Me.grdDays.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grdDays.Location = New System.Drawing.Point(60, 65)
        Me.grdDays.MainView = Me.grdvDays
        Me.grdDays.Name = "grdDays"
        Me.grdDays.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlShiftDayType, Me.tsTime, Me.ddlWeekday})
        Me.grdDays.Size = New System.Drawing.Size(101, 253)
        Me.grdDays.TabIndex = 32
        Me.grdDays.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvDays})
        '
        'grdvDays
        '
        Me.grdvDays.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colWeekDayId})
        Me.grdvDays.GridControl = Me.grdDays
        Me.grdvDays.Name = "grdvDays"
        Me.grdvDays.OptionsView.ShowGroupPanel = False
        '
        'colWeekDayId
        '
        Me.colWeekDayId.Caption = "Day"
        Me.colWeekDayId.ColumnEdit = Me.ddlWeekday
        Me.colWeekDayId.FieldName = "WeekDayId"
        Me.colWeekDayId.Name = "colWeekDayId"
        Me.colWeekDayId.OptionsColumn.AllowEdit = False
        Me.colWeekDayId.Visible = True
        Me.colWeekDayId.VisibleIndex = 0
        '
        'ddlWeekday
        '
        Me.ddlWeekday.AutoHeight = False
        Me.ddlWeekday.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlWeekday.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlWeekday.Name = "ddlWeekday"
        Me.ddlWeekday.NullText = ""
        Me.ddlWeekday.ShowFooter = False
        Me.ddlWeekday.ShowHeader = False
        Me.ddlWeekday.ShowLines = False
        '
        'ddlShiftDayType
        '
        Me.ddlShiftDayType.AutoHeight = False
        Me.ddlShiftDayType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlShiftDayType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlShiftDayType.Name = "ddlShiftDayType"
        Me.ddlShiftDayType.NullText = ""
        Me.ddlShiftDayType.ShowFooter = False
        Me.ddlShiftDayType.ShowHeader = False
        Me.ddlShiftDayType.ShowLines = False
        '
        'tsTime
        '
        Me.tsTime.AllowEditDays = False
        Me.tsTime.AllowEditSeconds = False
        Me.tsTime.AutoHeight = False
        Me.tsTime.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tsTime.Mask.EditMask = "HH:mm"
        Me.tsTime.Name = "tsTime"
        '
        'grdSlots
        '
        Me.grdSlots.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grdSlots.Location = New System.Drawing.Point(167, 65)
        Me.grdSlots.MainView = Me.grdvSlots
        Me.grdSlots.Name = "grdSlots"
        Me.grdSlots.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.tmFromTime, Me.tmToTime})
        Me.grdSlots.Size = New System.Drawing.Size(380, 253)
        Me.grdSlots.TabIndex = 15
        Me.grdSlots.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvSlots})
        '
        'grdvSlots
        '
        Me.grdvSlots.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSlotName, Me.colFromTime, Me.colToTime, Me.colMax})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout)
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Maroon
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue1.Expression = "[AppointmentsCount] >= [MaxCapacity]"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.grdvSlots.FormatRules.Add(GridFormatRule1)
        Me.grdvSlots.GridControl = Me.grdSlots
        Me.grdvSlots.Name = "grdvSlots"
        Me.grdvSlots.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvSlots.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvSlots.OptionsView.ShowGroupPanel = False
        '
        'colSlotName
        '
        Me.colSlotName.Caption = "Slot"
        Me.colSlotName.FieldName = "SlotName"
        Me.colSlotName.Name = "colSlotName"
        Me.colSlotName.Visible = True
        Me.colSlotName.VisibleIndex = 0
        Me.colSlotName.Width = 168
        '
        'colFromTime
        '
        Me.colFromTime.Caption = "From"
        Me.colFromTime.FieldName = "FromTime"
        Me.colFromTime.Name = "colFromTime"
        Me.colFromTime.Visible = True
        Me.colFromTime.VisibleIndex = 1
        Me.colFromTime.Width = 87
        '
        'colToTime
        '
        Me.colToTime.Caption = "To"
        Me.colToTime.FieldName = "ToTime"
        Me.colToTime.Name = "colToTime"
        Me.colToTime.Visible = True
        Me.colToTime.VisibleIndex = 2
        Me.colToTime.Width = 81
        '
        'colMax
        '
        Me.colMax.Caption = "Max."
        Me.colMax.FieldName = "MaxCapacity"
        Me.colMax.Name = "colMax"
        Me.colMax.Visible = True
        Me.colMax.VisibleIndex = 3
        Me.colMax.Width = 42
        '
        'tmFromTime
        '
        Me.tmFromTime.AutoHeight = False
        Me.tmFromTime.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmFromTime.Name = "tmFromTime"
        '
        'tmToTime
        '
        Me.tmToTime.AutoHeight = False
        Me.tmToTime.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tmToTime.Name = "tmToTime"
        '
        'chkIsActive
        '
        Me.chkIsActive.Location = New System.Drawing.Point(486, 12)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Properties.Caption = "Active"
        Me.chkIsActive.Size = New System.Drawing.Size(75, 19)
        Me.chkIsActive.TabIndex = 13
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(60, 12)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(420, 20)
        Me.txtName.TabIndex = 1
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(12, 15)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(31, 13)
        Me.lblName.TabIndex = 12
        Me.lblName.Text = "Name:"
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
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(564, 413)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'AppointmentWeekFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 413)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AppointmentWeekFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Appointment Week"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.tmTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlWeekday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlShiftDayType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSlots, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvSlots, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmFromTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmToTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents chkIsActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grdSlots As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvSlots As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSlotName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFromTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colToTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdDays As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvDays As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colWeekDayId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlWeekday As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddlShiftDayType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents tsTime As DevExpress.XtraEditors.Repository.RepositoryItemTimeSpanEdit
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tmTo As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents tmFrom As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents btnRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tmFromTime As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents tmToTime As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
End Class

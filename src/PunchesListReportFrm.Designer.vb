<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PunchesListReportFrm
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.grdPunches = New DevExpress.XtraGrid.GridControl()
        Me.grdvPunches = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colEmployeeNo3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmployeeName3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdNumber3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOUName3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPositionName3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPunchTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReaderName3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCreatedOn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDistance = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grdPunches, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvPunches, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdPunches
        '
        Me.grdPunches.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPunches.Location = New System.Drawing.Point(0, 0)
        Me.grdPunches.MainView = Me.grdvPunches
        Me.grdPunches.Name = "grdPunches"
        Me.grdPunches.Size = New System.Drawing.Size(716, 272)
        Me.grdPunches.TabIndex = 1
        Me.grdPunches.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvPunches})
        '
        'grdvPunches
        '
        Me.grdvPunches.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEmployeeNo3, Me.colEmployeeName3, Me.colIdNumber3, Me.colOUName3, Me.colPositionName3, Me.colPunchTime, Me.colReaderName3, Me.colCreatedOn, Me.colNote, Me.colDistance})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = New Date(2022, 1, 11, 11, 58, 5, 0)
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.grdvPunches.FormatRules.Add(GridFormatRule1)
        Me.grdvPunches.GridControl = Me.grdPunches
        Me.grdvPunches.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "", Nothing, "({0})")})
        Me.grdvPunches.Name = "grdvPunches"
        Me.grdvPunches.OptionsBehavior.Editable = False
        Me.grdvPunches.OptionsView.ShowGroupPanel = False
        '
        'colEmployeeNo3
        '
        Me.colEmployeeNo3.AppearanceCell.Options.UseTextOptions = True
        Me.colEmployeeNo3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colEmployeeNo3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colEmployeeNo3.AppearanceHeader.Options.UseFont = True
        Me.colEmployeeNo3.AppearanceHeader.Options.UseTextOptions = True
        Me.colEmployeeNo3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colEmployeeNo3.Caption = "Emp. #"
        Me.colEmployeeNo3.FieldName = "EmployeeNo"
        Me.colEmployeeNo3.Name = "colEmployeeNo3"
        Me.colEmployeeNo3.Width = 56
        '
        'colEmployeeName3
        '
        Me.colEmployeeName3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colEmployeeName3.AppearanceHeader.Options.UseFont = True
        Me.colEmployeeName3.Caption = "Employee Name"
        Me.colEmployeeName3.FieldName = "EmployeeName"
        Me.colEmployeeName3.Name = "colEmployeeName3"
        Me.colEmployeeName3.Width = 136
        '
        'colIdNumber3
        '
        Me.colIdNumber3.AppearanceCell.Options.UseTextOptions = True
        Me.colIdNumber3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIdNumber3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colIdNumber3.AppearanceHeader.Options.UseFont = True
        Me.colIdNumber3.AppearanceHeader.Options.UseTextOptions = True
        Me.colIdNumber3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIdNumber3.Caption = "Id #"
        Me.colIdNumber3.FieldName = "IdNumber"
        Me.colIdNumber3.Name = "colIdNumber3"
        Me.colIdNumber3.Width = 104
        '
        'colOUName3
        '
        Me.colOUName3.Caption = "Department"
        Me.colOUName3.FieldName = "OUName"
        Me.colOUName3.Name = "colOUName3"
        Me.colOUName3.Visible = True
        Me.colOUName3.VisibleIndex = 1
        Me.colOUName3.Width = 132
        '
        'colPositionName3
        '
        Me.colPositionName3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colPositionName3.AppearanceHeader.Options.UseFont = True
        Me.colPositionName3.Caption = "Position"
        Me.colPositionName3.FieldName = "PositionName"
        Me.colPositionName3.Name = "colPositionName3"
        Me.colPositionName3.Width = 104
        '
        'colPunchTime
        '
        Me.colPunchTime.Caption = "Punch Date / Time"
        Me.colPunchTime.FieldName = "PunchTime"
        Me.colPunchTime.Name = "colPunchTime"
        Me.colPunchTime.Visible = True
        Me.colPunchTime.VisibleIndex = 0
        Me.colPunchTime.Width = 128
        '
        'colReaderName3
        '
        Me.colReaderName3.Caption = "Punch Reader"
        Me.colReaderName3.FieldName = "ReaderName"
        Me.colReaderName3.Name = "colReaderName3"
        Me.colReaderName3.Visible = True
        Me.colReaderName3.VisibleIndex = 2
        Me.colReaderName3.Width = 110
        '
        'colCreatedOn
        '
        Me.colCreatedOn.Caption = "Imported on"
        Me.colCreatedOn.FieldName = "CreatedOn"
        Me.colCreatedOn.Name = "colCreatedOn"
        Me.colCreatedOn.Visible = True
        Me.colCreatedOn.VisibleIndex = 3
        Me.colCreatedOn.Width = 147
        '
        'colNote
        '
        Me.colNote.Caption = "Note"
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 4
        Me.colNote.Width = 162
        '
        'colDistance
        '
        Me.colDistance.Caption = "Distance (KM)"
        Me.colDistance.FieldName = "Distance"
        Me.colDistance.Name = "colDistance"
        Me.colDistance.Visible = True
        Me.colDistance.VisibleIndex = 5
        Me.colDistance.Width = 79
        '
        'PunchesListReportFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(716, 272)
        Me.Controls.Add(Me.grdPunches)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PunchesListReportFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Punches List"
        CType(Me.grdPunches, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvPunches, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdPunches As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvPunches As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colEmployeeNo3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmployeeName3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdNumber3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOUName3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPositionName3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPunchTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReaderName3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCreatedOn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDistance As DevExpress.XtraGrid.Columns.GridColumn
End Class

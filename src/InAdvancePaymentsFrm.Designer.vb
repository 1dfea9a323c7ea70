<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InAdvancePaymentsFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InAdvancePaymentsFrm))
        Me.grdPayments = New DevExpress.XtraGrid.GridControl()
        Me.grdvPayments = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colEmployeeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmployeeNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMobileNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPosition = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIssueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPDTypeId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddlPDType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.lblTo = New DevExpress.XtraEditors.LabelControl()
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpFrom = New DevExpress.XtraEditors.DateEdit()
        Me.dtpTo = New DevExpress.XtraEditors.DateEdit()
        CType(Me.grdPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPDType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdPayments
        '
        Me.grdPayments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdPayments.Location = New System.Drawing.Point(5, 40)
        Me.grdPayments.MainView = Me.grdvPayments
        Me.grdPayments.Name = "grdPayments"
        Me.grdPayments.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlPDType})
        Me.grdPayments.Size = New System.Drawing.Size(1079, 400)
        Me.grdPayments.TabIndex = 0
        Me.grdPayments.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvPayments})
        '
        'grdvPayments
        '
        Me.grdvPayments.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEmployeeName, Me.colEmployeeNo, Me.colIdNumber, Me.colMobileNo, Me.colOU, Me.colPosition, Me.colAmount, Me.colIssueDate, Me.colDescription, Me.colTransTypeName, Me.colPDTypeId})
        Me.grdvPayments.GridControl = Me.grdPayments
        Me.grdvPayments.Name = "grdvPayments"
        Me.grdvPayments.OptionsBehavior.Editable = False
        Me.grdvPayments.OptionsFind.AlwaysVisible = True
        '
        'colEmployeeName
        '
        Me.colEmployeeName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colEmployeeName.AppearanceCell.Options.UseFont = True
        Me.colEmployeeName.Caption = "Employee"
        Me.colEmployeeName.FieldName = "EmployeeName"
        Me.colEmployeeName.Name = "colEmployeeName"
        Me.colEmployeeName.Visible = True
        Me.colEmployeeName.VisibleIndex = 0
        Me.colEmployeeName.Width = 178
        '
        'colEmployeeNo
        '
        Me.colEmployeeNo.Caption = "Emp. #"
        Me.colEmployeeNo.FieldName = "EmployeeNo"
        Me.colEmployeeNo.Name = "colEmployeeNo"
        Me.colEmployeeNo.Visible = True
        Me.colEmployeeNo.VisibleIndex = 2
        Me.colEmployeeNo.Width = 88
        '
        'colIdNumber
        '
        Me.colIdNumber.Caption = "Id Number"
        Me.colIdNumber.FieldName = "IdNumber"
        Me.colIdNumber.Name = "colIdNumber"
        Me.colIdNumber.Visible = True
        Me.colIdNumber.VisibleIndex = 3
        Me.colIdNumber.Width = 79
        '
        'colMobileNo
        '
        Me.colMobileNo.Caption = "Mobile #"
        Me.colMobileNo.FieldName = "MobileNo"
        Me.colMobileNo.Name = "colMobileNo"
        Me.colMobileNo.Visible = True
        Me.colMobileNo.VisibleIndex = 4
        Me.colMobileNo.Width = 82
        '
        'colOU
        '
        Me.colOU.Caption = "Org. Unit"
        Me.colOU.FieldName = "OUName"
        Me.colOU.Name = "colOU"
        Me.colOU.Visible = True
        Me.colOU.VisibleIndex = 6
        Me.colOU.Width = 69
        '
        'colPosition
        '
        Me.colPosition.Caption = "Position"
        Me.colPosition.FieldName = "PositionName"
        Me.colPosition.Name = "colPosition"
        Me.colPosition.Visible = True
        Me.colPosition.VisibleIndex = 5
        Me.colPosition.Width = 69
        '
        'colAmount
        '
        Me.colAmount.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colAmount.AppearanceCell.Options.UseFont = True
        Me.colAmount.Caption = "Amount"
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 1
        Me.colAmount.Width = 110
        '
        'colIssueDate
        '
        Me.colIssueDate.Caption = "Issue Date"
        Me.colIssueDate.FieldName = "IssueDate"
        Me.colIssueDate.Name = "colIssueDate"
        Me.colIssueDate.Visible = True
        Me.colIssueDate.VisibleIndex = 7
        Me.colIssueDate.Width = 69
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 10
        Me.colDescription.Width = 114
        '
        'colTransTypeName
        '
        Me.colTransTypeName.Caption = "Type"
        Me.colTransTypeName.FieldName = "TransTypeName"
        Me.colTransTypeName.Name = "colTransTypeName"
        Me.colTransTypeName.Visible = True
        Me.colTransTypeName.VisibleIndex = 9
        Me.colTransTypeName.Width = 134
        '
        'colPDTypeId
        '
        Me.colPDTypeId.Caption = "P / D"
        Me.colPDTypeId.ColumnEdit = Me.ddlPDType
        Me.colPDTypeId.FieldName = "PDTypeId"
        Me.colPDTypeId.Name = "colPDTypeId"
        Me.colPDTypeId.Visible = True
        Me.colPDTypeId.VisibleIndex = 8
        Me.colPDTypeId.Width = 69
        '
        'ddlPDType
        '
        Me.ddlPDType.AutoHeight = False
        Me.ddlPDType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPDType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlPDType.Name = "ddlPDType"
        Me.ddlPDType.NullText = ""
        Me.ddlPDType.ShowFooter = False
        Me.ddlPDType.ShowHeader = False
        Me.ddlPDType.ShowLines = False
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(144, 15)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(16, 13)
        Me.lblTo.TabIndex = 71
        Me.lblTo.Text = "To:"
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(12, 15)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(28, 13)
        Me.lblFrom.TabIndex = 70
        Me.lblFrom.Text = "From:"
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(264, 10)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(87, 23)
        Me.btnRefresh.TabIndex = 68
        Me.btnRefresh.Text = "Refresh"
        '
        'dtpFrom
        '
        Me.dtpFrom.EditValue = Nothing
        Me.dtpFrom.Location = New System.Drawing.Point(46, 12)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFrom.Size = New System.Drawing.Size(92, 20)
        Me.dtpFrom.TabIndex = 72
        '
        'dtpTo
        '
        Me.dtpTo.EditValue = Nothing
        Me.dtpTo.Location = New System.Drawing.Point(166, 12)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTo.Size = New System.Drawing.Size(92, 20)
        Me.dtpTo.TabIndex = 73
        '
        'InAdvancePaymentsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1088, 444)
        Me.Controls.Add(Me.dtpTo)
        Me.Controls.Add(Me.dtpFrom)
        Me.Controls.Add(Me.grdPayments)
        Me.Controls.Add(Me.lblTo)
        Me.Controls.Add(Me.lblFrom)
        Me.Controls.Add(Me.btnRefresh)
        Me.Name = "InAdvancePaymentsFrm"
        Me.Text = "In-Advance Payments"
        CType(Me.grdPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPDType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdPayments As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvPayments As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colEmployeeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIssueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransTypeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMobileNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPosition As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmployeeNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPDTypeId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlPDType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents dtpFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpTo As DevExpress.XtraEditors.DateEdit
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmployeeBankAccountChangeFrm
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
        Me.grdData = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colModifiedAt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModifiedByName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBankName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBankIBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkBankClearanceReceived = New DevExpress.XtraEditors.CheckEdit()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.txtBankIBAN = New DevExpress.XtraEditors.TextEdit()
        Me.lblAccountNoIBAN = New DevExpress.XtraEditors.LabelControl()
        Me.lblBank = New DevExpress.XtraEditors.LabelControl()
        Me.ddlBank = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBankClearanceReceived.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtBankIBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlBank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdData
        '
        Me.grdData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdData.Location = New System.Drawing.Point(5, 132)
        Me.grdData.MainView = Me.GridView2
        Me.grdData.Name = "grdData"
        Me.grdData.Size = New System.Drawing.Size(569, 264)
        Me.grdData.TabIndex = 14
        Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colModifiedAt, Me.colModifiedByName, Me.colNote, Me.colBankName, Me.colBankIBAN})
        Me.GridView2.GridControl = Me.grdData
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsDetail.EnableMasterViewMode = False
        Me.GridView2.OptionsDetail.SmartDetailExpand = False
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'colModifiedAt
        '
        Me.colModifiedAt.Caption = "Date / Time"
        Me.colModifiedAt.FieldName = "ModifiedAt"
        Me.colModifiedAt.Name = "colModifiedAt"
        Me.colModifiedAt.Visible = True
        Me.colModifiedAt.VisibleIndex = 2
        Me.colModifiedAt.Width = 137
        '
        'colModifiedByName
        '
        Me.colModifiedByName.Caption = "Modified by"
        Me.colModifiedByName.FieldName = "ModifiedByName"
        Me.colModifiedByName.Name = "colModifiedByName"
        Me.colModifiedByName.Visible = True
        Me.colModifiedByName.VisibleIndex = 3
        Me.colModifiedByName.Width = 119
        '
        'colNote
        '
        Me.colNote.Caption = "Note"
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 4
        Me.colNote.Width = 157
        '
        'colBankName
        '
        Me.colBankName.Caption = "Bank"
        Me.colBankName.FieldName = "BankName"
        Me.colBankName.Name = "colBankName"
        Me.colBankName.Visible = True
        Me.colBankName.VisibleIndex = 0
        Me.colBankName.Width = 83
        '
        'colBankIBAN
        '
        Me.colBankIBAN.Caption = "Account #"
        Me.colBankIBAN.FieldName = "BankIBAN"
        Me.colBankIBAN.Name = "colBankIBAN"
        Me.colBankIBAN.Visible = True
        Me.colBankIBAN.VisibleIndex = 1
        Me.colBankIBAN.Width = 107
        '
        'chkBankClearanceReceived
        '
        Me.chkBankClearanceReceived.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkBankClearanceReceived.Location = New System.Drawing.Point(12, 440)
        Me.chkBankClearanceReceived.Name = "chkBankClearanceReceived"
        Me.chkBankClearanceReceived.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkBankClearanceReceived.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.chkBankClearanceReceived.Properties.Appearance.Options.UseFont = True
        Me.chkBankClearanceReceived.Properties.Appearance.Options.UseForeColor = True
        Me.chkBankClearanceReceived.Properties.Caption = "I do confirm that we have received the Bank Clearance Letter"
        Me.chkBankClearanceReceived.Size = New System.Drawing.Size(395, 19)
        Me.chkBankClearanceReceived.TabIndex = 13
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(5, 64)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(569, 62)
        Me.txtNote.TabIndex = 0
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(6, 5)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(585, 429)
        Me.XtraTabControl1.TabIndex = 88
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.txtBankIBAN)
        Me.tabGeneral.Controls.Add(Me.lblAccountNoIBAN)
        Me.tabGeneral.Controls.Add(Me.lblBank)
        Me.tabGeneral.Controls.Add(Me.ddlBank)
        Me.tabGeneral.Controls.Add(Me.grdData)
        Me.tabGeneral.Controls.Add(Me.txtNote)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(579, 401)
        Me.tabGeneral.Text = "General"
        '
        'txtBankIBAN
        '
        Me.txtBankIBAN.EditValue = ""
        Me.txtBankIBAN.Location = New System.Drawing.Point(111, 38)
        Me.txtBankIBAN.Name = "txtBankIBAN"
        Me.txtBankIBAN.Size = New System.Drawing.Size(217, 20)
        Me.txtBankIBAN.TabIndex = 39
        '
        'lblAccountNoIBAN
        '
        Me.lblAccountNoIBAN.Location = New System.Drawing.Point(14, 41)
        Me.lblAccountNoIBAN.Name = "lblAccountNoIBAN"
        Me.lblAccountNoIBAN.Size = New System.Drawing.Size(88, 13)
        Me.lblAccountNoIBAN.TabIndex = 41
        Me.lblAccountNoIBAN.Text = "Account # / IBAN:"
        '
        'lblBank
        '
        Me.lblBank.Location = New System.Drawing.Point(14, 15)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Size = New System.Drawing.Size(27, 13)
        Me.lblBank.TabIndex = 40
        Me.lblBank.Text = "Bank:"
        '
        'ddlBank
        '
        Me.ddlBank.Location = New System.Drawing.Point(111, 12)
        Me.ddlBank.Name = "ddlBank"
        Me.ddlBank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlBank.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlBank.Properties.NullText = ""
        Me.ddlBank.Properties.ShowHeader = False
        Me.ddlBank.Size = New System.Drawing.Size(217, 20)
        Me.ddlBank.TabIndex = 38
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnOK.Appearance.Options.UseFont = True
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(425, 440)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 89
        Me.btnOK.Text = "OK"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Location = New System.Drawing.Point(506, 440)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 90
        Me.SimpleButton1.Text = "Cancel"
        '
        'EmployeeBankAccountChangeFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(596, 468)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.chkBankClearanceReceived)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EmployeeBankAccountChangeFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bank Account Changed"
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBankClearanceReceived.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtBankIBAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlBank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colModifiedAt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModifiedByName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkBankClearanceReceived As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtBankIBAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAccountNoIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBank As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlBank As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colBankName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBankIBAN As DevExpress.XtraGrid.Columns.GridColumn
End Class

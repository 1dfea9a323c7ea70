<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class HRPaymentFrm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        Me.lblEmployee = New DevExpress.XtraEditors.LabelControl()
        Me.qbEmployee = New LORSAZO.QBrowseFieldCtrl()
        Me.lblPaymentDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpPaymentDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblPayrollMonth = New DevExpress.XtraEditors.LabelControl()
        Me.dtpPayrollMonth = New DevExpress.XtraEditors.DateEdit()
        Me.lblAmount = New DevExpress.XtraEditors.LabelControl()
        Me.txtAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.ddlType = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblPaymentMethod = New DevExpress.XtraEditors.LabelControl()
        Me.ddlPaymentMethod = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblNote = New DevExpress.XtraEditors.LabelControl()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 35)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(461, 300)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        Me.tabGeneral.Controls.Add(Me.lblEmployee)
        Me.tabGeneral.Controls.Add(Me.qbEmployee)
        Me.tabGeneral.Controls.Add(Me.lblPaymentDate)
        Me.tabGeneral.Controls.Add(Me.dtpPaymentDate)
        Me.tabGeneral.Controls.Add(Me.lblPayrollMonth)
        Me.tabGeneral.Controls.Add(Me.dtpPayrollMonth)
        Me.tabGeneral.Controls.Add(Me.lblAmount)
        Me.tabGeneral.Controls.Add(Me.txtAmount)
        Me.tabGeneral.Controls.Add(Me.lblType)
        Me.tabGeneral.Controls.Add(Me.ddlType)
        Me.tabGeneral.Controls.Add(Me.lblPaymentMethod)
        Me.tabGeneral.Controls.Add(Me.ddlPaymentMethod)
        Me.tabGeneral.Controls.Add(Me.lblNote)
        Me.tabGeneral.Controls.Add(Me.txtNote)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(455, 272)
        Me.tabGeneral.Text = "General"
        Me.lblEmployee.Location = New System.Drawing.Point(10, 17)
        Me.lblEmployee.Name = "lblEmployee"
        Me.lblEmployee.Text = "Employee:"
        Me.qbEmployee.Location = New System.Drawing.Point(120, 14)
        Me.qbEmployee.Name = "qbEmployee"
        Me.qbEmployee.Size = New System.Drawing.Size(320, 20)
        Me.qbEmployee.TabIndex = 1
        Me.qbEmployee.EditValue = CType(-1, Long)
        Me.qbEmployee.QBType = LORSAZO.Model.Common.ListType.Employee
        Me.qbEmployee.QBView = LORSAZO.QuickBrowseView.ListView
        Me.lblPaymentDate.Location = New System.Drawing.Point(10, 47)
        Me.lblPaymentDate.Name = "lblPaymentDate"
        Me.lblPaymentDate.Text = "Payment Date:"
        Me.dtpPaymentDate.Location = New System.Drawing.Point(120, 44)
        Me.dtpPaymentDate.Name = "dtpPaymentDate"
        Me.dtpPaymentDate.Size = New System.Drawing.Size(320, 20)
        Me.dtpPaymentDate.TabIndex = 2
        Me.lblPayrollMonth.Location = New System.Drawing.Point(10, 77)
        Me.lblPayrollMonth.Name = "lblPayrollMonth"
        Me.lblPayrollMonth.Text = "Month:"
        Me.dtpPayrollMonth.Location = New System.Drawing.Point(120, 74)
        Me.dtpPayrollMonth.Name = "dtpPayrollMonth"
        Me.dtpPayrollMonth.Size = New System.Drawing.Size(320, 20)
        Me.dtpPayrollMonth.TabIndex = 3
        Me.lblAmount.Location = New System.Drawing.Point(10, 107)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Text = "Amount:"
        Me.txtAmount.Location = New System.Drawing.Point(120, 104)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(320, 20)
        Me.txtAmount.TabIndex = 4
        Me.lblType.Location = New System.Drawing.Point(10, 137)
        Me.lblType.Name = "lblType"
        Me.lblType.Text = "Type:"
        Me.ddlType.Location = New System.Drawing.Point(120, 134)
        Me.ddlType.Name = "ddlType"
        Me.ddlType.Size = New System.Drawing.Size(320, 20)
        Me.ddlType.TabIndex = 5
        Me.ddlType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlType.Properties.NullText = ""
        Me.ddlType.Properties.ShowHeader = False
        Me.lblPaymentMethod.Location = New System.Drawing.Point(10, 167)
        Me.lblPaymentMethod.Name = "lblPaymentMethod"
        Me.lblPaymentMethod.Text = "Payment Method:"
        Me.ddlPaymentMethod.Location = New System.Drawing.Point(120, 164)
        Me.ddlPaymentMethod.Name = "ddlPaymentMethod"
        Me.ddlPaymentMethod.Size = New System.Drawing.Size(320, 20)
        Me.ddlPaymentMethod.TabIndex = 6
        Me.ddlPaymentMethod.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "Lookup Name")})
        Me.ddlPaymentMethod.Properties.NullText = ""
        Me.ddlPaymentMethod.Properties.ShowHeader = False
        Me.lblNote.Location = New System.Drawing.Point(10, 197)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Text = "Note:"
        Me.txtNote.Location = New System.Drawing.Point(120, 194)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(320, 60)
        Me.txtNote.TabIndex = 7
        Me.err.ContainerControl = Me
        Me.DetailsBarCtl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(471, 370)
        Me.DetailsBarCtl1.TabIndex = 9
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(471, 370)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "HRPaymentFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "HR Payment"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DetailsBarCtl1 As LORSAZO.DetailsBarCtl
    Friend WithEvents lblEmployee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbEmployee As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblPaymentDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpPaymentDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblPayrollMonth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpPayrollMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblPaymentMethod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlPaymentMethod As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CountryFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.lblUNCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtUNCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtNationality = New DevExpress.XtraEditors.TextEdit()
        Me.lblNationality = New DevExpress.XtraEditors.LabelControl()
        Me.txtDialingCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblISOCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblDialingCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtISOCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblCountryName = New DevExpress.XtraEditors.LabelControl()
        Me.txtCountryName = New DevExpress.XtraEditors.TextEdit()
        Me.err = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DetailsBarCtl1 = New LORSAZO.DetailsBarCtl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.txtUNCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNationality.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDialingCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtISOCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCountryName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XtraTabControl1.Size = New System.Drawing.Size(372, 146)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.lblUNCode)
        Me.tabGeneral.Controls.Add(Me.txtUNCode)
        Me.tabGeneral.Controls.Add(Me.txtNationality)
        Me.tabGeneral.Controls.Add(Me.lblNationality)
        Me.tabGeneral.Controls.Add(Me.txtDialingCode)
        Me.tabGeneral.Controls.Add(Me.lblISOCode)
        Me.tabGeneral.Controls.Add(Me.lblDialingCode)
        Me.tabGeneral.Controls.Add(Me.txtISOCode)
        Me.tabGeneral.Controls.Add(Me.lblCountryName)
        Me.tabGeneral.Controls.Add(Me.txtCountryName)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(366, 118)
        Me.tabGeneral.Text = "General"
        '
        'lblUNCode
        '
        Me.lblUNCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUNCode.Location = New System.Drawing.Point(209, 11)
        Me.lblUNCode.Name = "lblUNCode"
        Me.lblUNCode.Size = New System.Drawing.Size(46, 13)
        Me.lblUNCode.TabIndex = 18
        Me.lblUNCode.Text = "UN Code:"
        '
        'txtUNCode
        '
        Me.txtUNCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUNCode.Location = New System.Drawing.Point(278, 8)
        Me.txtUNCode.Name = "txtUNCode"
        Me.txtUNCode.Size = New System.Drawing.Size(75, 20)
        Me.txtUNCode.TabIndex = 17
        '
        'txtNationality
        '
        Me.txtNationality.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNationality.Location = New System.Drawing.Point(99, 61)
        Me.txtNationality.Name = "txtNationality"
        Me.txtNationality.Size = New System.Drawing.Size(254, 20)
        Me.txtNationality.TabIndex = 2
        '
        'lblNationality
        '
        Me.lblNationality.Location = New System.Drawing.Point(11, 64)
        Me.lblNationality.Name = "lblNationality"
        Me.lblNationality.Size = New System.Drawing.Size(55, 13)
        Me.lblNationality.TabIndex = 16
        Me.lblNationality.Text = "Nationality:"
        '
        'txtDialingCode
        '
        Me.txtDialingCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDialingCode.Location = New System.Drawing.Point(99, 87)
        Me.txtDialingCode.Name = "txtDialingCode"
        Me.txtDialingCode.Size = New System.Drawing.Size(254, 20)
        Me.txtDialingCode.TabIndex = 3
        '
        'lblISOCode
        '
        Me.lblISOCode.Location = New System.Drawing.Point(11, 11)
        Me.lblISOCode.Name = "lblISOCode"
        Me.lblISOCode.Size = New System.Drawing.Size(50, 13)
        Me.lblISOCode.TabIndex = 10
        Me.lblISOCode.Text = "ISO Code:"
        '
        'lblDialingCode
        '
        Me.lblDialingCode.Location = New System.Drawing.Point(11, 90)
        Me.lblDialingCode.Name = "lblDialingCode"
        Me.lblDialingCode.Size = New System.Drawing.Size(63, 13)
        Me.lblDialingCode.TabIndex = 14
        Me.lblDialingCode.Text = "Dialing Code:"
        '
        'txtISOCode
        '
        Me.txtISOCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtISOCode.Location = New System.Drawing.Point(99, 8)
        Me.txtISOCode.Name = "txtISOCode"
        Me.txtISOCode.Size = New System.Drawing.Size(73, 20)
        Me.txtISOCode.TabIndex = 0
        '
        'lblCountryName
        '
        Me.lblCountryName.Location = New System.Drawing.Point(11, 37)
        Me.lblCountryName.Name = "lblCountryName"
        Me.lblCountryName.Size = New System.Drawing.Size(73, 13)
        Me.lblCountryName.TabIndex = 12
        Me.lblCountryName.Text = "Country Name:"
        '
        'txtCountryName
        '
        Me.txtCountryName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCountryName.Location = New System.Drawing.Point(99, 34)
        Me.txtCountryName.Name = "txtCountryName"
        Me.txtCountryName.Size = New System.Drawing.Size(254, 20)
        Me.txtCountryName.TabIndex = 1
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
        Me.DetailsBarCtl1.ListName = Nothing
        Me.DetailsBarCtl1.Location = New System.Drawing.Point(0, 0)
        Me.DetailsBarCtl1.Name = "DetailsBarCtl1"
        Me.DetailsBarCtl1.PostButton = False
        Me.DetailsBarCtl1.PrintButton = False
        Me.DetailsBarCtl1.RecordId = -1
        Me.DetailsBarCtl1.Size = New System.Drawing.Size(382, 209)
        Me.DetailsBarCtl1.TabIndex = 4
        Me.DetailsBarCtl1.UnPostButton = False
        '
        'CountryFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(382, 209)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.DetailsBarCtl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CountryFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Country"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.txtUNCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNationality.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDialingCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtISOCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCountryName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtDialingCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDialingCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCountryName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCountryName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtISOCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblISOCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents txtNationality As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNationality As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUNCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUNCode As DevExpress.XtraEditors.TextEdit
End Class

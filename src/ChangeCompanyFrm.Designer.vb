<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangeCompanyFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChangeCompanyFrm))
        Me.btnOpen = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.grdCompanies = New DevExpress.XtraGrid.GridControl()
        Me.grdvCompanies = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCompanyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLogo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.imgLogo = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.grdCompanies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvCompanies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOpen
        '
        Me.btnOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpen.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnOpen.Appearance.Options.UseFont = True
        Me.btnOpen.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnOpen.ImageOptions.SvgImage = CType(resources.GetObject("btnOpen.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnOpen.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnOpen.Location = New System.Drawing.Point(243, 253)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(75, 23)
        Me.btnOpen.TabIndex = 1
        Me.btnOpen.Text = "Open"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(323, 253)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'grdCompanies
        '
        Me.grdCompanies.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdCompanies.Location = New System.Drawing.Point(5, 5)
        Me.grdCompanies.MainView = Me.grdvCompanies
        Me.grdCompanies.Name = "grdCompanies"
        Me.grdCompanies.Size = New System.Drawing.Size(393, 243)
        Me.grdCompanies.TabIndex = 0
        Me.grdCompanies.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvCompanies})
        '
        'grdvCompanies
        '
        Me.grdvCompanies.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.grdvCompanies.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.grdvCompanies.Appearance.FocusedRow.Options.UseFont = True
        Me.grdvCompanies.Appearance.FocusedRow.Options.UseForeColor = True
        Me.grdvCompanies.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.grdvCompanies.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.grdvCompanies.Appearance.HideSelectionRow.Options.UseFont = True
        Me.grdvCompanies.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.grdvCompanies.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.grdvCompanies.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.grdvCompanies.Appearance.SelectedRow.Options.UseFont = True
        Me.grdvCompanies.Appearance.SelectedRow.Options.UseForeColor = True
        Me.grdvCompanies.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCompanyName, Me.colLogo})
        Me.grdvCompanies.GridControl = Me.grdCompanies
        Me.grdvCompanies.Name = "grdvCompanies"
        Me.grdvCompanies.OptionsBehavior.Editable = False
        Me.grdvCompanies.OptionsDetail.EnableMasterViewMode = False
        Me.grdvCompanies.OptionsView.ShowColumnHeaders = False
        Me.grdvCompanies.OptionsView.ShowGroupPanel = False
        Me.grdvCompanies.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvCompanies.OptionsView.ShowIndicator = False
        Me.grdvCompanies.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvCompanies.RowHeight = 55
        '
        'colCompanyName
        '
        Me.colCompanyName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.colCompanyName.AppearanceCell.ForeColor = System.Drawing.Color.DarkGray
        Me.colCompanyName.AppearanceCell.Options.UseFont = True
        Me.colCompanyName.AppearanceCell.Options.UseForeColor = True
        Me.colCompanyName.Caption = "Company"
        Me.colCompanyName.FieldName = "CompanyName"
        Me.colCompanyName.Name = "colCompanyName"
        Me.colCompanyName.Visible = True
        Me.colCompanyName.VisibleIndex = 1
        Me.colCompanyName.Width = 253
        '
        'colLogo
        '
        Me.colLogo.AppearanceCell.Options.UseTextOptions = True
        Me.colLogo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colLogo.Caption = "Logo"
        Me.colLogo.FieldName = "Logo"
        Me.colLogo.MinWidth = 200
        Me.colLogo.Name = "colLogo"
        Me.colLogo.Visible = True
        Me.colLogo.VisibleIndex = 0
        Me.colLogo.Width = 205
        '
        'imgLogo
        '
        Me.imgLogo.ImageSize = New System.Drawing.Size(162, 31)
        Me.imgLogo.ImageStream = CType(resources.GetObject("imgLogo.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imgLogo.Images.SetKeyName(0, "lg2.png")
        '
        'ChangeCompanyFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(403, 280)
        Me.Controls.Add(Me.grdCompanies)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChangeCompanyFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Company"
        CType(Me.grdCompanies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvCompanies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdCompanies As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvCompanies As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCompanyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLogo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents imgLogo As DevExpress.Utils.ImageCollection
End Class

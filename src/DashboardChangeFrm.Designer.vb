<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DashboardChangeFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DashboardChangeFrm))
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.grdDash = New DevExpress.XtraGrid.GridControl()
        Me.grdvDash = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDashboardName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.imgLogo = New DevExpress.Utils.ImageCollection(Me.components)
        Me.SvgImageBox1 = New DevExpress.XtraEditors.SvgImageBox()
        CType(Me.grdDash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvDash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(190, 340)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnOK.Appearance.Options.UseFont = True
        Me.btnOK.Location = New System.Drawing.Point(110, 340)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnNew.Appearance.Options.UseFont = True
        Me.btnNew.Location = New System.Drawing.Point(61, 6)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(205, 37)
        Me.btnNew.TabIndex = 1
        Me.btnNew.Text = "Create New Dashboard"
        '
        'grdDash
        '
        Me.grdDash.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDash.Location = New System.Drawing.Point(5, 49)
        Me.grdDash.MainView = Me.grdvDash
        Me.grdDash.Name = "grdDash"
        Me.grdDash.Size = New System.Drawing.Size(261, 286)
        Me.grdDash.TabIndex = 0
        Me.grdDash.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvDash})
        '
        'grdvDash
        '
        Me.grdvDash.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.grdvDash.Appearance.FocusedCell.Options.UseFont = True
        Me.grdvDash.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.grdvDash.Appearance.FocusedRow.Options.UseFont = True
        Me.grdvDash.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.grdvDash.Appearance.HideSelectionRow.Options.UseFont = True
        Me.grdvDash.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.grdvDash.Appearance.SelectedRow.Options.UseFont = True
        Me.grdvDash.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDashboardName})
        Me.grdvDash.GridControl = Me.grdDash
        Me.grdvDash.Name = "grdvDash"
        Me.grdvDash.OptionsBehavior.Editable = False
        Me.grdvDash.OptionsDetail.EnableMasterViewMode = False
        Me.grdvDash.OptionsSelection.EnableAppearanceHotTrackedRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdvDash.OptionsView.ShowColumnHeaders = False
        Me.grdvDash.OptionsView.ShowGroupPanel = False
        Me.grdvDash.OptionsView.ShowIndicator = False
        Me.grdvDash.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdvDash.RowHeight = 30
        '
        'colDashboardName
        '
        Me.colDashboardName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.colDashboardName.AppearanceCell.ForeColor = System.Drawing.Color.DarkGray
        Me.colDashboardName.AppearanceCell.Options.UseFont = True
        Me.colDashboardName.AppearanceCell.Options.UseForeColor = True
        Me.colDashboardName.Caption = "Dashboard Name"
        Me.colDashboardName.FieldName = "DashboardName"
        Me.colDashboardName.Name = "colDashboardName"
        Me.colDashboardName.Visible = True
        Me.colDashboardName.VisibleIndex = 0
        Me.colDashboardName.Width = 186
        '
        'imgLogo
        '
        Me.imgLogo.ImageSize = New System.Drawing.Size(36, 36)
        Me.imgLogo.ImageStream = CType(resources.GetObject("imgLogo.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'SvgImageBox1
        '
        Me.SvgImageBox1.Location = New System.Drawing.Point(5, 4)
        Me.SvgImageBox1.Name = "SvgImageBox1"
        Me.SvgImageBox1.Size = New System.Drawing.Size(50, 41)
        Me.SvgImageBox1.SizeMode = DevExpress.XtraEditors.SvgImageSizeMode.Zoom
        Me.SvgImageBox1.SvgImage = CType(resources.GetObject("SvgImageBox1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SvgImageBox1.TabIndex = 23
        Me.SvgImageBox1.Text = "SvgImageBox1"
        '
        'DashboardChangeFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(271, 369)
        Me.Controls.Add(Me.grdDash)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.SvgImageBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.SvgImage = CType(resources.GetObject("DashboardChangeFrm.IconOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DashboardChangeFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dashboard Selection"
        CType(Me.grdDash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvDash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdDash As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvDash As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDashboardName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents imgLogo As DevExpress.Utils.ImageCollection
    Friend WithEvents SvgImageBox1 As DevExpress.XtraEditors.SvgImageBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OUChartCtrl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OUChartCtrl))
        Me.trvOU = New DevExpress.XtraTreeList.TreeList()
        Me.colOUName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colUserId = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.imgDrawer = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.trvOU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgDrawer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'trvOU
        '
        Me.trvOU.Appearance.FocusedCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.trvOU.Appearance.FocusedCell.Options.UseBackColor = True
        Me.trvOU.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colOUName, Me.colUserId})
        Me.trvOU.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvOU.Location = New System.Drawing.Point(0, 0)
        Me.trvOU.Name = "trvOU"
        Me.trvOU.OptionsBehavior.AllowRecursiveNodeChecking = True
        Me.trvOU.OptionsBehavior.Editable = False
        Me.trvOU.OptionsBehavior.EnableFiltering = True
        Me.trvOU.OptionsFilter.FilterMode = DevExpress.XtraTreeList.FilterMode.ExtendedSearch
        Me.trvOU.OptionsSelection.MultiSelect = True
        Me.trvOU.OptionsView.ShowCheckBoxes = True
        Me.trvOU.OptionsView.ShowColumns = False
        Me.trvOU.OptionsView.ShowHorzLines = False
        Me.trvOU.OptionsView.ShowIndicator = False
        Me.trvOU.OptionsView.ShowVertLines = False
        Me.trvOU.SelectImageList = Me.imgDrawer
        Me.trvOU.Size = New System.Drawing.Size(194, 299)
        Me.trvOU.TabIndex = 26
        '
        'colOUName
        '
        Me.colOUName.Caption = "OUName"
        Me.colOUName.FieldName = "OUName"
        Me.colOUName.MinWidth = 52
        Me.colOUName.Name = "colOUName"
        Me.colOUName.Visible = True
        Me.colOUName.VisibleIndex = 0
        '
        'colUserId
        '
        Me.colUserId.Caption = "UserId"
        Me.colUserId.FieldName = "UserId"
        Me.colUserId.Name = "colUserId"
        '
        'imgDrawer
        '
        Me.imgDrawer.ImageStream = CType(resources.GetObject("imgDrawer.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imgDrawer.InsertGalleryImage("open_16x16.png", "images/actions/open_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/actions/open_16x16.png"), 0)
        Me.imgDrawer.Images.SetKeyName(0, "open_16x16.png")
        Me.imgDrawer.Images.SetKeyName(1, "head.png")
        Me.imgDrawer.Images.SetKeyName(2, "emp.png")
        '
        'OUChartCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.trvOU)
        Me.Name = "OUChartCtrl"
        Me.Size = New System.Drawing.Size(194, 299)
        CType(Me.trvOU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgDrawer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents trvOU As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colOUName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colUserId As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents imgDrawer As DevExpress.Utils.ImageCollection
End Class

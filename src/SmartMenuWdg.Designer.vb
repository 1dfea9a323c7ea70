<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SmartMenuWdg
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.colSVGImage = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colFormName = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colFormDescription = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.grdMenu = New DevExpress.XtraGrid.GridControl()
        Me.grdvMenuTile = New DevExpress.XtraGrid.Views.Tile.TileView()
        CType(Me.grdMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvMenuTile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colSVGImage
        '
        Me.colSVGImage.Caption = " "
        Me.colSVGImage.FieldName = "SVGImage"
        Me.colSVGImage.Name = "colSVGImage"
        Me.colSVGImage.Visible = True
        Me.colSVGImage.VisibleIndex = 0
        Me.colSVGImage.Width = 52
        '
        'colFormName
        '
        Me.colFormName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colFormName.AppearanceCell.Options.UseFont = True
        Me.colFormName.Caption = "Form Name"
        Me.colFormName.FieldName = "FormName"
        Me.colFormName.Name = "colFormName"
        Me.colFormName.Visible = True
        Me.colFormName.VisibleIndex = 1
        Me.colFormName.Width = 182
        '
        'colFormDescription
        '
        Me.colFormDescription.Caption = "Description"
        Me.colFormDescription.FieldName = "FormDescription"
        Me.colFormDescription.Name = "colFormDescription"
        Me.colFormDescription.Visible = True
        Me.colFormDescription.VisibleIndex = 2
        '
        'grdMenu
        '
        Me.grdMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMenu.Location = New System.Drawing.Point(0, 0)
        Me.grdMenu.MainView = Me.grdvMenuTile
        Me.grdMenu.Name = "grdMenu"
        Me.grdMenu.Size = New System.Drawing.Size(601, 266)
        Me.grdMenu.TabIndex = 6
        Me.grdMenu.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvMenuTile})
        '
        'grdvMenuTile
        '
        Me.grdvMenuTile.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSVGImage, Me.colFormName, Me.colFormDescription})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Enabled = False
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout)
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Silver
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.grdvMenuTile.FormatRules.Add(GridFormatRule1)
        Me.grdvMenuTile.GridControl = Me.grdMenu
        Me.grdvMenuTile.Name = "grdvMenuTile"
        Me.grdvMenuTile.OptionsTiles.AllowItemHover = True
        Me.grdvMenuTile.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.VisualStudio2013
        Me.grdvMenuTile.OptionsTiles.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdvMenuTile.OptionsTiles.IndentBetweenGroups = 0
        Me.grdvMenuTile.OptionsTiles.IndentBetweenItems = 3
        Me.grdvMenuTile.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(3)
        Me.grdvMenuTile.OptionsTiles.ItemSize = New System.Drawing.Size(250, 120)
        Me.grdvMenuTile.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.grdvMenuTile.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.grdvMenuTile.OptionsTiles.RowCount = 0
        TableRowDefinition1.Length.Value = 80.0R
        TableRowDefinition2.Length.Value = 20.0R
        Me.grdvMenuTile.TileRows.Add(TableRowDefinition1)
        Me.grdvMenuTile.TileRows.Add(TableRowDefinition2)
        TileViewItemElement1.Column = Me.colSVGImage
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.Name = "colSVGImage"
        TileViewItemElement1.StretchHorizontal = True
        TileViewItemElement1.StretchVertical = True
        TileViewItemElement1.Text = "colSVGImage"
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.colFormName
        TileViewItemElement2.Height = 30
        TileViewItemElement2.Name = "colFormName"
        TileViewItemElement2.RowIndex = 1
        TileViewItemElement2.StretchHorizontal = True
        TileViewItemElement2.Text = "colFormName"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.grdvMenuTile.TileTemplate.Add(TileViewItemElement1)
        Me.grdvMenuTile.TileTemplate.Add(TileViewItemElement2)
        '
        'SmartMenuWdg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdMenu)
        Me.Name = "SmartMenuWdg"
        Me.Size = New System.Drawing.Size(601, 266)
        CType(Me.grdMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvMenuTile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdMenu As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvMenuTile As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colSVGImage As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colFormName As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colFormDescription As DevExpress.XtraGrid.Columns.TileViewColumn
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrgChartFrm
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
        Dim OptionsOrgChartLayoutBindingSource As System.Windows.Forms.BindingSource
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OrgChartFrm))
        Me.DiagramControl1 = New DevExpress.XtraDiagram.DiagramControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.groupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.trkVerticalSpacing = New DevExpress.XtraEditors.TrackBarControl()
        Me.groupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.trkHorizontalSpacing = New DevExpress.XtraEditors.TrackBarControl()
        Me.groupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.txtTreeLevelCount = New DevExpress.XtraEditors.SpinEdit()
        Me.groupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.grpDirection = New DevExpress.XtraEditors.RadioGroup()
        Me.PropertyGridControl1 = New DevExpress.XtraVerticalGrid.PropertyGridControl()
        Me.DiagramOrgChartController1 = New DevExpress.XtraDiagram.DiagramOrgChartController(Me.components)
        Me.DiagramContainer1 = New DevExpress.XtraDiagram.DiagramContainer()
        Me.DiagramImage1 = New DevExpress.XtraDiagram.DiagramImage()
        Me.DiagramShape1 = New DevExpress.XtraDiagram.DiagramShape()
        Me.DiagramShape2 = New DevExpress.XtraDiagram.DiagramShape()
        Me.DiagramConnector1 = New DevExpress.XtraDiagram.DiagramConnector()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.groupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.grpTreeAlignment = New DevExpress.XtraEditors.RadioGroup()
        Me.groupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.grpTipOverOffsetMode = New DevExpress.XtraEditors.RadioGroup()
        Me.groupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.grpTipOverDirection = New DevExpress.XtraEditors.RadioGroup()
        Me.NavigationPane1 = New DevExpress.XtraBars.Navigation.NavigationPane()
        OptionsOrgChartLayoutBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(OptionsOrgChartLayoutBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiagramControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.groupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupControl6.SuspendLayout()
        CType(Me.trkVerticalSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkVerticalSpacing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupControl2.SuspendLayout()
        CType(Me.trkHorizontalSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkHorizontalSpacing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupControl7.SuspendLayout()
        CType(Me.txtTreeLevelCount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupControl4.SuspendLayout()
        CType(Me.grpDirection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PropertyGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiagramOrgChartController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiagramOrgChartController1.TemplateDiagram, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage1.SuspendLayout()
        CType(Me.groupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupControl1.SuspendLayout()
        CType(Me.grpTreeAlignment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupControl3.SuspendLayout()
        CType(Me.grpTipOverOffsetMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupControl5.SuspendLayout()
        CType(Me.grpTipOverDirection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPane1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OptionsOrgChartLayoutBindingSource
        '
        OptionsOrgChartLayoutBindingSource.AllowNew = False
        OptionsOrgChartLayoutBindingSource.DataMember = "OptionsOrgChartLayout"
        OptionsOrgChartLayoutBindingSource.DataSource = Me.DiagramControl1
        OptionsOrgChartLayoutBindingSource.Position = 0
        '
        'DiagramControl1
        '
        Me.DiagramControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiagramControl1.Location = New System.Drawing.Point(0, 0)
        Me.DiagramControl1.Name = "DiagramControl1"
        Me.DiagramControl1.OptionsBehavior.SelectedStencils = New DevExpress.Diagram.Core.StencilCollection(New String() {"BasicShapes", "BasicFlowchartShapes"})
        Me.DiagramControl1.OptionsOrgChartLayout.HierarchySpacing = 100.0!
        Me.DiagramControl1.OptionsOrgChartLayout.NodeSpacing = 100.0!
        Me.DiagramControl1.OptionsOrgChartLayout.TreeLevelCount = 5
        Me.DiagramControl1.OptionsProtection.AllowChangeConnectorsType = True
        Me.DiagramControl1.OptionsProtection.IsReadOnly = True
        Me.DiagramControl1.OptionsView.AllowShapeShadows = True
        Me.DiagramControl1.OptionsView.PaperKind = System.Drawing.Printing.PaperKind.Letter
        Me.DiagramControl1.OptionsView.ShowPageBreaks = False
        Me.DiagramControl1.OptionsView.ShowPanAndZoomPanel = True
        Me.DiagramControl1.OptionsView.ShowRulers = False
        Me.DiagramControl1.Size = New System.Drawing.Size(887, 575)
        Me.DiagramControl1.TabIndex = 1
        Me.DiagramControl1.Text = "DiagramControl1"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.groupControl6)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.groupControl2)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.groupControl7)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.groupControl4)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PropertyGridControl1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnRefresh)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.DiagramControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1055, 575)
        Me.SplitContainerControl1.SplitterPosition = 163
        Me.SplitContainerControl1.TabIndex = 0
        '
        'groupControl6
        '
        Me.groupControl6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupControl6.Controls.Add(Me.trkVerticalSpacing)
        Me.groupControl6.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.groupControl6.Location = New System.Drawing.Point(4, 244)
        Me.groupControl6.Name = "groupControl6"
        Me.groupControl6.Size = New System.Drawing.Size(156, 49)
        Me.groupControl6.TabIndex = 25
        Me.groupControl6.Text = "Hierarchy Spacing"
        '
        'trkVerticalSpacing
        '
        Me.trkVerticalSpacing.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", OptionsOrgChartLayoutBindingSource, "HierarchySpacing", True))
        Me.trkVerticalSpacing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trkVerticalSpacing.EditValue = 20
        Me.trkVerticalSpacing.Location = New System.Drawing.Point(0, 19)
        Me.trkVerticalSpacing.Name = "trkVerticalSpacing"
        Me.trkVerticalSpacing.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.trkVerticalSpacing.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.trkVerticalSpacing.Properties.Maximum = 150
        Me.trkVerticalSpacing.Properties.Minimum = 20
        Me.trkVerticalSpacing.Properties.ShowValueToolTip = True
        Me.trkVerticalSpacing.Properties.SmallChange = 15
        Me.trkVerticalSpacing.Properties.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkVerticalSpacing.Size = New System.Drawing.Size(156, 30)
        Me.trkVerticalSpacing.TabIndex = 1
        Me.trkVerticalSpacing.Value = 20
        '
        'groupControl2
        '
        Me.groupControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupControl2.CaptionLocation = DevExpress.Utils.Locations.Top
        Me.groupControl2.Controls.Add(Me.trkHorizontalSpacing)
        Me.groupControl2.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.groupControl2.Location = New System.Drawing.Point(4, 185)
        Me.groupControl2.Name = "groupControl2"
        Me.groupControl2.Size = New System.Drawing.Size(156, 49)
        Me.groupControl2.TabIndex = 24
        Me.groupControl2.Text = "Nodes Spacing"
        '
        'trkHorizontalSpacing
        '
        Me.trkHorizontalSpacing.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", OptionsOrgChartLayoutBindingSource, "NodeSpacing", True))
        Me.trkHorizontalSpacing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trkHorizontalSpacing.EditValue = 20
        Me.trkHorizontalSpacing.Location = New System.Drawing.Point(0, 19)
        Me.trkHorizontalSpacing.Name = "trkHorizontalSpacing"
        Me.trkHorizontalSpacing.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.trkHorizontalSpacing.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.trkHorizontalSpacing.Properties.Maximum = 150
        Me.trkHorizontalSpacing.Properties.Minimum = 20
        Me.trkHorizontalSpacing.Properties.ShowValueToolTip = True
        Me.trkHorizontalSpacing.Properties.SmallChange = 15
        Me.trkHorizontalSpacing.Properties.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkHorizontalSpacing.Size = New System.Drawing.Size(156, 30)
        Me.trkHorizontalSpacing.TabIndex = 0
        Me.trkHorizontalSpacing.Value = 20
        '
        'groupControl7
        '
        Me.groupControl7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupControl7.CaptionLocation = DevExpress.Utils.Locations.Top
        Me.groupControl7.Controls.Add(Me.txtTreeLevelCount)
        Me.groupControl7.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.groupControl7.Location = New System.Drawing.Point(4, 128)
        Me.groupControl7.Name = "groupControl7"
        Me.groupControl7.Size = New System.Drawing.Size(156, 49)
        Me.groupControl7.TabIndex = 23
        Me.groupControl7.Text = "Tree Level Count"
        '
        'txtTreeLevelCount
        '
        Me.txtTreeLevelCount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTreeLevelCount.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", OptionsOrgChartLayoutBindingSource, "TreeLevelCount", True))
        Me.txtTreeLevelCount.EditValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.txtTreeLevelCount.Location = New System.Drawing.Point(4, 24)
        Me.txtTreeLevelCount.Name = "txtTreeLevelCount"
        Me.txtTreeLevelCount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus)})
        Me.txtTreeLevelCount.Properties.IsFloatValue = False
        Me.txtTreeLevelCount.Properties.Mask.EditMask = "N00"
        Me.txtTreeLevelCount.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtTreeLevelCount.Size = New System.Drawing.Size(149, 20)
        Me.txtTreeLevelCount.TabIndex = 0
        '
        'groupControl4
        '
        Me.groupControl4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupControl4.CaptionLocation = DevExpress.Utils.Locations.Top
        Me.groupControl4.Controls.Add(Me.grpDirection)
        Me.groupControl4.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.groupControl4.Location = New System.Drawing.Point(4, 5)
        Me.groupControl4.Name = "groupControl4"
        Me.groupControl4.Size = New System.Drawing.Size(156, 114)
        Me.groupControl4.TabIndex = 18
        Me.groupControl4.Text = "Direction"
        '
        'grpDirection
        '
        Me.grpDirection.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", OptionsOrgChartLayoutBindingSource, "Direction", True))
        Me.grpDirection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpDirection.Location = New System.Drawing.Point(0, 19)
        Me.grpDirection.Name = "grpDirection"
        Me.grpDirection.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.grpDirection.Properties.Appearance.Options.UseBackColor = True
        Me.grpDirection.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grpDirection.Properties.Columns = 1
        Me.grpDirection.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(DevExpress.Diagram.Core.Layout.LayoutDirection.TopToBottom, "TopToBottom"), New DevExpress.XtraEditors.Controls.RadioGroupItem(DevExpress.Diagram.Core.Layout.LayoutDirection.BottomToTop, "BottomToTop"), New DevExpress.XtraEditors.Controls.RadioGroupItem(DevExpress.Diagram.Core.Layout.LayoutDirection.LeftToRight, "LeftToRight"), New DevExpress.XtraEditors.Controls.RadioGroupItem(DevExpress.Diagram.Core.Layout.LayoutDirection.RightToLeft, "RightToLeft")})
        Me.grpDirection.Size = New System.Drawing.Size(156, 95)
        Me.grpDirection.TabIndex = 1
        '
        'PropertyGridControl1
        '
        Me.PropertyGridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PropertyGridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PropertyGridControl1.Location = New System.Drawing.Point(4, 504)
        Me.PropertyGridControl1.Name = "PropertyGridControl1"
        Me.PropertyGridControl1.OptionsView.AllowReadOnlyRowAppearance = DevExpress.Utils.DefaultBoolean.[True]
        Me.PropertyGridControl1.SelectedObject = Me.DiagramOrgChartController1
        Me.PropertyGridControl1.Size = New System.Drawing.Size(158, 24)
        Me.PropertyGridControl1.TabIndex = 17
        Me.PropertyGridControl1.Visible = False
        '
        'DiagramOrgChartController1
        '
        Me.DiagramOrgChartController1.Diagram = Me.DiagramControl1
        Me.DiagramOrgChartController1.ExpandSubordinatesButtonMode = DevExpress.Diagram.Core.ExpandSubordinatesButtonMode.Always
        Me.DiagramOrgChartController1.KeyMember = "EmployeeId"
        Me.DiagramOrgChartController1.LayoutKind = DevExpress.Diagram.Core.DiagramLayoutKind.OrgChart
        Me.DiagramOrgChartController1.ParentMember = "ParentId"
        '
        'DiagramOrgChartController1.TemplateDiagram
        '
        Me.DiagramOrgChartController1.TemplateDiagram.Items.AddRange(New DevExpress.XtraDiagram.DiagramItem() {Me.DiagramContainer1, Me.DiagramConnector1})
        Me.DiagramOrgChartController1.TemplateDiagram.Location = New System.Drawing.Point(0, 0)
        Me.DiagramOrgChartController1.TemplateDiagram.Name = ""
        Me.DiagramOrgChartController1.TemplateDiagram.OptionsBehavior.SelectedStencils = New DevExpress.Diagram.Core.StencilCollection(New String() {"TemplateDesigner"})
        Me.DiagramOrgChartController1.TemplateDiagram.OptionsView.CanvasSizeMode = DevExpress.Diagram.Core.CanvasSizeMode.ShapeBounds
        Me.DiagramOrgChartController1.TemplateDiagram.OptionsView.Landscape = False
        Me.DiagramOrgChartController1.TemplateDiagram.OptionsView.PageSize = New System.Drawing.SizeF(399.0!, 439.8688!)
        Me.DiagramOrgChartController1.TemplateDiagram.OptionsView.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.DiagramOrgChartController1.TemplateDiagram.OptionsView.ShowPageBreaks = False
        Me.DiagramOrgChartController1.TemplateDiagram.OptionsView.ShowRulers = False
        Me.DiagramOrgChartController1.TemplateDiagram.TabIndex = 0
        '
        'DiagramContainer1
        '
        Me.DiagramContainer1.Anchors = CType((DevExpress.Diagram.Core.Sides.Left Or DevExpress.Diagram.Core.Sides.Top), DevExpress.Diagram.Core.Sides)
        Me.DiagramContainer1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DiagramContainer1.Appearance.BorderSize = 5
        Me.DiagramContainer1.BackgroundId = New System.Nullable(Of DevExpress.Diagram.Core.DiagramThemeColorId)(DevExpress.Diagram.Core.DiagramThemeColorId.Background1)
        Me.DiagramContainer1.CanAddItems = False
        Me.DiagramContainer1.CanCopyWithoutParent = True
        Me.DiagramContainer1.ConnectionPoints = New DevExpress.XtraDiagram.PointCollection(New DevExpress.Utils.PointFloat() {New DevExpress.Utils.PointFloat(0.5!, 0.0!), New DevExpress.Utils.PointFloat(1.0!, 0.5!), New DevExpress.Utils.PointFloat(0.5!, 1.0!), New DevExpress.Utils.PointFloat(0.0!, 0.5!)})
        Me.DiagramContainer1.DragMode = DevExpress.Diagram.Core.ContainerDragMode.WholeContainer
        Me.DiagramContainer1.Items.AddRange(New DevExpress.XtraDiagram.DiagramItem() {Me.DiagramImage1, Me.DiagramShape1, Me.DiagramShape2})
        Me.DiagramContainer1.ItemsCanAttachConnectorBeginPoint = False
        Me.DiagramContainer1.ItemsCanAttachConnectorEndPoint = False
        Me.DiagramContainer1.ItemsCanChangeParent = False
        Me.DiagramContainer1.ItemsCanCopyWithoutParent = False
        Me.DiagramContainer1.ItemsCanDeleteWithoutParent = False
        Me.DiagramContainer1.ItemsCanEdit = False
        Me.DiagramContainer1.ItemsCanMove = False
        Me.DiagramContainer1.ItemsCanResize = False
        Me.DiagramContainer1.ItemsCanRotate = False
        Me.DiagramContainer1.ItemsCanSelect = False
        Me.DiagramContainer1.ItemsCanSnapToOtherItems = False
        Me.DiagramContainer1.ItemsCanSnapToThisItem = False
        Me.DiagramContainer1.MoveWithSubordinates = True
        Me.DiagramContainer1.Padding = New System.Windows.Forms.Padding(1)
        Me.DiagramContainer1.Position = New DevExpress.Utils.PointFloat(24.0!, 24.0!)
        Me.DiagramContainer1.Shape = DevExpress.Diagram.Core.StandardContainers.Alternating
        Me.DiagramContainer1.Size = New System.Drawing.SizeF(351.0!, 391.8688!)
        Me.DiagramContainer1.ThemeStyleId = DevExpress.Diagram.Core.DiagramShapeStyleId.Variant1
        '
        'DiagramImage1
        '
        Me.DiagramImage1.Anchors = CType((DevExpress.Diagram.Core.Sides.Left Or DevExpress.Diagram.Core.Sides.Top), DevExpress.Diagram.Core.Sides)
        Me.DiagramImage1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DiagramImage1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DiagramImage1.Appearance.BorderSize = 0
        Me.DiagramImage1.Bindings.Add(New DevExpress.Diagram.Core.DiagramBinding("Image", "Photo"))
        Me.DiagramImage1.CanCopy = False
        Me.DiagramImage1.CanCopyWithoutParent = False
        Me.DiagramImage1.CanMove = False
        Me.DiagramImage1.CanResize = False
        Me.DiagramImage1.CanRotate = False
        Me.DiagramImage1.CanSelect = False
        Me.DiagramImage1.CanSnapToOtherItems = False
        Me.DiagramImage1.CanSnapToThisItem = False
        Me.DiagramImage1.ForegroundId = New System.Nullable(Of DevExpress.Diagram.Core.DiagramThemeColorId)(DevExpress.Diagram.Core.DiagramThemeColorId.None)
        Me.DiagramImage1.Position = New DevExpress.Utils.PointFloat(72.0!, 0.0002809408!)
        Me.DiagramImage1.Size = New System.Drawing.SizeF(200.0!, 290.8686!)
        Me.DiagramImage1.StretchMode = DevExpress.Diagram.Core.StretchMode.Uniform
        Me.DiagramImage1.ThemeStyleId = DevExpress.Diagram.Core.DiagramShapeStyleId.Variant1
        '
        'DiagramShape1
        '
        Me.DiagramShape1.Anchors = CType((DevExpress.Diagram.Core.Sides.Left Or DevExpress.Diagram.Core.Sides.Top), DevExpress.Diagram.Core.Sides)
        Me.DiagramShape1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.DiagramShape1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DiagramShape1.Appearance.BorderSize = 0
        Me.DiagramShape1.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!)
        Me.DiagramShape1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.DiagramShape1.Bindings.Add(New DevExpress.Diagram.Core.DiagramBinding("Content", "PositionName"))
        Me.DiagramShape1.CanCopy = False
        Me.DiagramShape1.CanCopyWithoutParent = False
        Me.DiagramShape1.CanEdit = False
        Me.DiagramShape1.CanMove = False
        Me.DiagramShape1.CanResize = False
        Me.DiagramShape1.CanRotate = False
        Me.DiagramShape1.CanSelect = False
        Me.DiagramShape1.CanSnapToOtherItems = False
        Me.DiagramShape1.CanSnapToThisItem = False
        Me.DiagramShape1.ForegroundId = New System.Nullable(Of DevExpress.Diagram.Core.DiagramThemeColorId)(DevExpress.Diagram.Core.DiagramThemeColorId.Foreground2)
        Me.DiagramShape1.Position = New DevExpress.Utils.PointFloat(0.0!, 345.0!)
        Me.DiagramShape1.Size = New System.Drawing.SizeF(349.0!, 40.82123!)
        Me.DiagramShape1.ThemeStyleId = DevExpress.Diagram.Core.DiagramShapeStyleId.Variant1
        '
        'DiagramShape2
        '
        Me.DiagramShape2.Anchors = CType((DevExpress.Diagram.Core.Sides.Left Or DevExpress.Diagram.Core.Sides.Top), DevExpress.Diagram.Core.Sides)
        Me.DiagramShape2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DiagramShape2.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DiagramShape2.Appearance.BorderSize = 0
        Me.DiagramShape2.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold)
        Me.DiagramShape2.Bindings.Add(New DevExpress.Diagram.Core.DiagramBinding("Content", "EmployeeName"))
        Me.DiagramShape2.CanCopy = False
        Me.DiagramShape2.CanCopyWithoutParent = False
        Me.DiagramShape2.CanEdit = False
        Me.DiagramShape2.CanMove = False
        Me.DiagramShape2.CanResize = False
        Me.DiagramShape2.CanRotate = False
        Me.DiagramShape2.CanSelect = False
        Me.DiagramShape2.CanSnapToOtherItems = False
        Me.DiagramShape2.CanSnapToThisItem = False
        Me.DiagramShape2.ForegroundId = New System.Nullable(Of DevExpress.Diagram.Core.DiagramThemeColorId)(DevExpress.Diagram.Core.DiagramThemeColorId.Foreground2)
        Me.DiagramShape2.Position = New DevExpress.Utils.PointFloat(0.0!, 290.8688!)
        Me.DiagramShape2.Size = New System.Drawing.SizeF(349.0!, 54.13116!)
        Me.DiagramShape2.ThemeStyleId = DevExpress.Diagram.Core.DiagramShapeStyleId.Variant1
        '
        'DiagramConnector1
        '
        Me.DiagramConnector1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.DiagramConnector1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DiagramConnector1.Appearance.BorderSize = 5
        Me.DiagramConnector1.Appearance.ContentBackground = System.Drawing.Color.White
        Me.DiagramConnector1.BeginPoint = New DevExpress.Utils.PointFloat(-90.0!, 110.0!)
        Me.DiagramConnector1.CanChangeRoute = False
        Me.DiagramConnector1.CanDragBeginPoint = False
        Me.DiagramConnector1.CanDragEndPoint = False
        Me.DiagramConnector1.EndPoint = New DevExpress.Utils.PointFloat(0.0!, 200.0!)
        Me.DiagramConnector1.ForegroundId = New System.Nullable(Of DevExpress.Diagram.Core.DiagramThemeColorId)(DevExpress.Diagram.Core.DiagramThemeColorId.Foreground1)
        Me.DiagramConnector1.Points = New DevExpress.XtraDiagram.PointCollection(New DevExpress.Utils.PointFloat() {New DevExpress.Utils.PointFloat(0.0!, 110.0!)})
        Me.DiagramConnector1.Type = DevExpress.Diagram.Core.ConnectorType.Curved
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnRefresh.Appearance.Options.UseFont = True
        Me.btnRefresh.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRefresh.Location = New System.Drawing.Point(3, 534)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(159, 33)
        Me.btnRefresh.TabIndex = 15
        Me.btnRefresh.Text = "Refresh"
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "Options"
        Me.NavigationPage1.Controls.Add(Me.groupControl1)
        Me.NavigationPage1.Controls.Add(Me.groupControl3)
        Me.NavigationPage1.Controls.Add(Me.groupControl5)
        Me.NavigationPage1.ImageOptions.SvgImage = CType(resources.GetObject("NavigationPage1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavigationPage1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(0, 0)
        '
        'groupControl1
        '
        Me.groupControl1.CaptionLocation = DevExpress.Utils.Locations.Top
        Me.groupControl1.Controls.Add(Me.grpTreeAlignment)
        Me.groupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.groupControl1.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.groupControl1.Location = New System.Drawing.Point(0, 144)
        Me.groupControl1.Name = "groupControl1"
        Me.groupControl1.Size = New System.Drawing.Size(0, 89)
        Me.groupControl1.TabIndex = 18
        Me.groupControl1.Text = "Tree Alignment"
        Me.groupControl1.Visible = False
        '
        'grpTreeAlignment
        '
        Me.grpTreeAlignment.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", OptionsOrgChartLayoutBindingSource, "TreeAlignment", True))
        Me.grpTreeAlignment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpTreeAlignment.Location = New System.Drawing.Point(0, 19)
        Me.grpTreeAlignment.Name = "grpTreeAlignment"
        Me.grpTreeAlignment.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.grpTreeAlignment.Properties.Appearance.Options.UseBackColor = True
        Me.grpTreeAlignment.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grpTreeAlignment.Properties.Columns = 1
        Me.grpTreeAlignment.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(DevExpress.Diagram.Core.Alignment.[Near], "Near"), New DevExpress.XtraEditors.Controls.RadioGroupItem(DevExpress.Diagram.Core.Alignment.Center, "Center"), New DevExpress.XtraEditors.Controls.RadioGroupItem(DevExpress.Diagram.Core.Alignment.Far, "Far")})
        Me.grpTreeAlignment.Size = New System.Drawing.Size(0, 70)
        Me.grpTreeAlignment.TabIndex = 2
        '
        'groupControl3
        '
        Me.groupControl3.CaptionLocation = DevExpress.Utils.Locations.Top
        Me.groupControl3.Controls.Add(Me.grpTipOverOffsetMode)
        Me.groupControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.groupControl3.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.groupControl3.Location = New System.Drawing.Point(0, 73)
        Me.groupControl3.Name = "groupControl3"
        Me.groupControl3.Size = New System.Drawing.Size(0, 71)
        Me.groupControl3.TabIndex = 21
        Me.groupControl3.Text = "Tip Over Offset Mode"
        Me.groupControl3.Visible = False
        '
        'grpTipOverOffsetMode
        '
        Me.grpTipOverOffsetMode.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", OptionsOrgChartLayoutBindingSource, "TipOverOffsetMode", True))
        Me.grpTipOverOffsetMode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpTipOverOffsetMode.Location = New System.Drawing.Point(0, 19)
        Me.grpTipOverOffsetMode.Name = "grpTipOverOffsetMode"
        Me.grpTipOverOffsetMode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.grpTipOverOffsetMode.Properties.Appearance.Options.UseBackColor = True
        Me.grpTipOverOffsetMode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grpTipOverOffsetMode.Properties.Columns = 1
        Me.grpTipOverOffsetMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(DevExpress.Diagram.Core.Layout.TipOverOffsetMode.Center, "Center"), New DevExpress.XtraEditors.Controls.RadioGroupItem(DevExpress.Diagram.Core.Layout.TipOverOffsetMode.Edge, "Edge")})
        Me.grpTipOverOffsetMode.Size = New System.Drawing.Size(0, 52)
        Me.grpTipOverOffsetMode.TabIndex = 2
        '
        'groupControl5
        '
        Me.groupControl5.CaptionLocation = DevExpress.Utils.Locations.Top
        Me.groupControl5.Controls.Add(Me.grpTipOverDirection)
        Me.groupControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.groupControl5.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.groupControl5.Location = New System.Drawing.Point(0, 0)
        Me.groupControl5.Name = "groupControl5"
        Me.groupControl5.Size = New System.Drawing.Size(0, 73)
        Me.groupControl5.TabIndex = 20
        Me.groupControl5.Text = "Tip Over Direction"
        Me.groupControl5.Visible = False
        '
        'grpTipOverDirection
        '
        Me.grpTipOverDirection.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", OptionsOrgChartLayoutBindingSource, "TipOverDirection", True))
        Me.grpTipOverDirection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpTipOverDirection.Location = New System.Drawing.Point(0, 19)
        Me.grpTipOverDirection.Name = "grpTipOverDirection"
        Me.grpTipOverDirection.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.grpTipOverDirection.Properties.Appearance.Options.UseBackColor = True
        Me.grpTipOverDirection.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grpTipOverDirection.Properties.Columns = 1
        Me.grpTipOverDirection.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(DevExpress.Diagram.Core.Layout.TipOverDirection.LeftToRight, "LeftToRight"), New DevExpress.XtraEditors.Controls.RadioGroupItem(DevExpress.Diagram.Core.Layout.TipOverDirection.RightToLeft, "RightToLeft")})
        Me.grpTipOverDirection.Size = New System.Drawing.Size(0, 54)
        Me.grpTipOverDirection.TabIndex = 2
        '
        'NavigationPane1
        '
        Me.NavigationPane1.Controls.Add(Me.NavigationPage1)
        Me.NavigationPane1.Dock = System.Windows.Forms.DockStyle.Right
        Me.NavigationPane1.Location = New System.Drawing.Point(1023, 0)
        Me.NavigationPane1.Name = "NavigationPane1"
        Me.NavigationPane1.PageProperties.ShowExpandButton = False
        Me.NavigationPane1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1})
        Me.NavigationPane1.RegularSize = New System.Drawing.Size(300, 575)
        Me.NavigationPane1.SelectedPage = Me.NavigationPage1
        Me.NavigationPane1.Size = New System.Drawing.Size(32, 575)
        Me.NavigationPane1.State = DevExpress.XtraBars.Navigation.NavigationPaneState.Collapsed
        Me.NavigationPane1.TabIndex = 1
        Me.NavigationPane1.Text = "Options"
        Me.NavigationPane1.Visible = False
        '
        'OrgChartFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1055, 575)
        Me.Controls.Add(Me.NavigationPane1)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "OrgChartFrm"
        Me.Text = "Org. Chart"
        CType(OptionsOrgChartLayoutBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiagramControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.groupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupControl6.ResumeLayout(False)
        Me.groupControl6.PerformLayout()
        CType(Me.trkVerticalSpacing.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkVerticalSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupControl2.ResumeLayout(False)
        Me.groupControl2.PerformLayout()
        CType(Me.trkHorizontalSpacing.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkHorizontalSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupControl7.ResumeLayout(False)
        CType(Me.txtTreeLevelCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupControl4.ResumeLayout(False)
        CType(Me.grpDirection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PropertyGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiagramOrgChartController1.TemplateDiagram, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiagramOrgChartController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage1.ResumeLayout(False)
        CType(Me.groupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupControl1.ResumeLayout(False)
        CType(Me.grpTreeAlignment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupControl3.ResumeLayout(False)
        CType(Me.grpTipOverOffsetMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupControl5.ResumeLayout(False)
        CType(Me.grpTipOverDirection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPane1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents DiagramControl1 As DevExpress.XtraDiagram.DiagramControl
    Friend WithEvents DiagramOrgChartController1 As DevExpress.XtraDiagram.DiagramOrgChartController
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PropertyGridControl1 As DevExpress.XtraVerticalGrid.PropertyGridControl
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPane1 As DevExpress.XtraBars.Navigation.NavigationPane
    Private WithEvents groupControl1 As DevExpress.XtraEditors.GroupControl
    Private WithEvents grpTreeAlignment As DevExpress.XtraEditors.RadioGroup
    Private WithEvents groupControl3 As DevExpress.XtraEditors.GroupControl
    Private WithEvents grpTipOverOffsetMode As DevExpress.XtraEditors.RadioGroup
    Private WithEvents groupControl5 As DevExpress.XtraEditors.GroupControl
    Private WithEvents grpTipOverDirection As DevExpress.XtraEditors.RadioGroup
    Private WithEvents groupControl6 As DevExpress.XtraEditors.GroupControl
    Private WithEvents trkVerticalSpacing As DevExpress.XtraEditors.TrackBarControl
    Private WithEvents groupControl2 As DevExpress.XtraEditors.GroupControl
    Private WithEvents trkHorizontalSpacing As DevExpress.XtraEditors.TrackBarControl
    Private WithEvents groupControl7 As DevExpress.XtraEditors.GroupControl
    Private WithEvents txtTreeLevelCount As DevExpress.XtraEditors.SpinEdit
    Private WithEvents groupControl4 As DevExpress.XtraEditors.GroupControl
    Private WithEvents grpDirection As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents DiagramContainer1 As DevExpress.XtraDiagram.DiagramContainer
    Friend WithEvents DiagramImage1 As DevExpress.XtraDiagram.DiagramImage
    Friend WithEvents DiagramShape1 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramShape2 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramConnector1 As DevExpress.XtraDiagram.DiagramConnector
End Class

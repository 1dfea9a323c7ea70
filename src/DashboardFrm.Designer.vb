<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DashboardFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DashboardFrm))
        Me.DocumentManager1 = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnChangeDashboard = New DevExpress.XtraBars.BarButtonItem()
        Me.lblPeriodRange = New DevExpress.XtraBars.BarStaticItem()
        Me.ddlPeriodContainer = New DevExpress.XtraBars.BarEditItem()
        Me.ddlPeriod = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.btnPeriodSelection = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSettings = New DevExpress.XtraBars.BarSubItem()
        Me.btnAddWidget = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRestore = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNewDashoard = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDashboard = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnRemoveLastRow = New DevExpress.XtraBars.BarButtonItem()
        Me.lblDashboardName = New DevExpress.XtraBars.BarStaticItem()
        Me.wdView = New DevExpress.XtraBars.Docking2010.Views.Widget.WidgetView(Me.components)
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wdView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DocumentManager1
        '
        Me.DocumentManager1.ContainerControl = Me
        Me.DocumentManager1.MenuManager = Me.BarManager1
        Me.DocumentManager1.ShowThumbnailsInTaskBar = DevExpress.Utils.DefaultBoolean.[False]
        Me.DocumentManager1.View = Me.wdView
        Me.DocumentManager1.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.wdView})
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnAddWidget, Me.btnSave, Me.btnRefresh, Me.btnRestore, Me.btnRemoveLastRow, Me.btnDashboard, Me.lblPeriodRange, Me.ddlPeriodContainer, Me.btnSettings, Me.btnPeriodSelection, Me.btnChangeDashboard, Me.lblDashboardName, Me.btnNewDashoard})
        Me.BarManager1.MaxItemId = 18
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddlPeriod})
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnChangeDashboard, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.lblPeriodRange), New DevExpress.XtraBars.LinkPersistInfo(Me.ddlPeriodContainer), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPeriodSelection), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnRefresh, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSettings, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'btnChangeDashboard
        '
        Me.btnChangeDashboard.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnChangeDashboard.Caption = "Change Dashboard"
        Me.btnChangeDashboard.Id = 15
        Me.btnChangeDashboard.ImageOptions.SvgImage = CType(resources.GetObject("btnChangeDashboard.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnChangeDashboard.Name = "btnChangeDashboard"
        Me.btnChangeDashboard.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'lblPeriodRange
        '
        Me.lblPeriodRange.Caption = "Showing data from {0} to {1}"
        Me.lblPeriodRange.Id = 8
        Me.lblPeriodRange.Name = "lblPeriodRange"
        '
        'ddlPeriodContainer
        '
        Me.ddlPeriodContainer.Edit = Me.ddlPeriod
        Me.ddlPeriodContainer.EditWidth = 136
        Me.ddlPeriodContainer.Id = 9
        Me.ddlPeriodContainer.Name = "ddlPeriodContainer"
        '
        'ddlPeriod
        '
        Me.ddlPeriod.AutoHeight = False
        Me.ddlPeriod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlPeriod.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LookupName", "LookupName")})
        Me.ddlPeriod.Name = "ddlPeriod"
        Me.ddlPeriod.NullText = ""
        Me.ddlPeriod.ShowFooter = False
        Me.ddlPeriod.ShowHeader = False
        Me.ddlPeriod.ShowLines = False
        '
        'btnPeriodSelection
        '
        Me.btnPeriodSelection.Caption = "Period"
        Me.btnPeriodSelection.Id = 13
        Me.btnPeriodSelection.ImageOptions.SvgImage = CType(resources.GetObject("btnPeriodSelection.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPeriodSelection.Name = "btnPeriodSelection"
        '
        'btnRefresh
        '
        Me.btnRefresh.Caption = "Refresh"
        Me.btnRefresh.Id = 3
        Me.btnRefresh.ImageOptions.SvgImage = CType(resources.GetObject("btnRefresh.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRefresh.Name = "btnRefresh"
        '
        'btnSettings
        '
        Me.btnSettings.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnSettings.Id = 11
        Me.btnSettings.ImageOptions.SvgImage = CType(resources.GetObject("btnSettings.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSettings.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnAddWidget, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnRestore, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnNewDashoard, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDashboard)})
        Me.btnSettings.Name = "btnSettings"
        '
        'btnAddWidget
        '
        Me.btnAddWidget.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnAddWidget.Caption = "Add Widget"
        Me.btnAddWidget.Id = 0
        Me.btnAddWidget.ImageOptions.SvgImage = CType(resources.GetObject("btnAddWidget.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAddWidget.Name = "btnAddWidget"
        '
        'btnSave
        '
        Me.btnSave.Caption = "Save"
        Me.btnSave.Id = 1
        Me.btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSave.Name = "btnSave"
        '
        'btnRestore
        '
        Me.btnRestore.Caption = "Restore"
        Me.btnRestore.Id = 5
        Me.btnRestore.ImageOptions.SvgImage = CType(resources.GetObject("btnRestore.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRestore.Name = "btnRestore"
        '
        'btnNewDashoard
        '
        Me.btnNewDashoard.Caption = "New Dashboard..."
        Me.btnNewDashoard.Id = 17
        Me.btnNewDashoard.Name = "btnNewDashoard"
        Me.btnNewDashoard.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnDashboard
        '
        Me.btnDashboard.Caption = "Modify..."
        Me.btnDashboard.Id = 7
        Me.btnDashboard.Name = "btnDashboard"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(820, 31)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 424)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(820, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 31)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 393)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(820, 31)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 393)
        '
        'btnRemoveLastRow
        '
        Me.btnRemoveLastRow.Caption = "Remove Last Row"
        Me.btnRemoveLastRow.Id = 6
        Me.btnRemoveLastRow.Name = "btnRemoveLastRow"
        '
        'lblDashboardName
        '
        Me.lblDashboardName.Id = 16
        Me.lblDashboardName.Name = "lblDashboardName"
        '
        'wdView
        '
        Me.wdView.LayoutMode = DevExpress.XtraBars.Docking2010.Views.Widget.LayoutMode.TableLayout
        CType(Me.wdView.RootContainer, DevExpress.XtraBars.Docking2010.Views.Tabbed.DockingContainer).Orientation = System.Windows.Forms.Orientation.Vertical
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.InsertGalleryImage("recurrence_16x16.png", "office2013/scheduling/recurrence_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/scheduling/recurrence_16x16.png"), 0)
        Me.ImageCollection1.Images.SetKeyName(0, "recurrence_16x16.png")
        Me.ImageCollection1.Images.SetKeyName(1, "iconfinder_FEZ-04_196912.png")
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnAddWidget), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSave), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRestore), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDashboard)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'DashboardFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 424)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.SvgImage = CType(resources.GetObject("DashboardFrm.IconOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Name = "DashboardFrm"
        Me.Text = "Dashboard Designer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wdView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DocumentManager1 As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents wdView As DevExpress.XtraBars.Docking2010.Views.Widget.WidgetView
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnAddWidget As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRestore As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRemoveLastRow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDashboard As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblPeriodRange As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ddlPeriodContainer As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ddlPeriod As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents btnSettings As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnPeriodSelection As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnChangeDashboard As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblDashboardName As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnNewDashoard As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
End Class

' Shows a dashboard record from the WCF service as a grid of widget documents in a DevExpress
' widget view, where the user can add, configure, refresh and close widgets, pick a reporting
' period, and save or restore the layout. On load, the record's row and column counts size the
' grid. Each item becomes a user control created by type name from its widget type, and the saved
' layout bytes are then restored over those documents. The shared field obj holds the record: its
' FromDate and ToDate drive every widget's BindData, and its Items list is edited in place as
' widgets are added, changed or closed. Saving serializes the view layout into obj and sends obj
' back, keeping the id the service returns.
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars.Docking2010.Views.Widget
Imports DevExpress.XtraBars.Docking2010.Views.Tabbed
Imports DevExpress.XtraBars.Docking2010.Base
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraGauges.Win
Imports LORSAZO.Model.Common


Public Class DashboardFrm
    ''' <summary>
    ''' -1 is the value Load checks for; any other value makes Load fetch that record from the
    ''' service.
    ''' </summary>
    Public DashboardId As Integer = -1
    Public obj As Dashboard
    ''' <summary>
    ''' Starts at -1 and is decremented after each widget added from the selector, so new items get
    ''' distinct negative ItemIds (-1, -2, -3, ...).
    ''' </summary>
    Dim count As Integer = -1
    ''' <summary>
    ''' Stays False until Load ends, so the period handler called from Load only computes dates and
    ''' does not rebind widgets or open the date-range dialog.
    ''' </summary>
    Dim IsLoaded As Boolean = False


    Private Sub DashboardDesignerFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DocumentManager1.ContainerControl = Me
        ddlPeriod.Appearance.BackColor = ThemeColorsMdl.ThemeBackColor(ThemeColorType.ImportantBackColor)
        ddlPeriod.Appearance.ForeColor = ThemeColorsMdl.ThemeForeColor(ThemeColorType.ImportantBackColor)
        FillLookup(ddlPeriod, LookupTypeEnum.Period, , , , "LookupName")
        ' With an id, the record is fetched, the grid and widgets are built, and every widget is
        ' bound at once.
        If DashboardId <> -1 Then
            LoadDashboard()
            If obj IsNot Nothing Then BindData(True)
        Else
            Me.Text = obj.DashboardName
            wdView.DocumentSpacing = obj.ItemSpacing
            wdView.DocumentProperties.AllowFloat = False
            ddlPeriodContainer.EditValue = obj.PeriodId
            AddRowsAndColumns()
        End If
        ' Calling the handler directly sets FromDate and ToDate for the stored period and writes
        ' the range label; IsLoaded is still False here, so nothing is rebound.
        ddlPeriodContainer_EditValueChanged(Nothing, Nothing)
        IsLoaded = True
    End Sub
    ''' <summary>
    ''' Casts the control to IWidget and asks it to load data for obj's current date range.
    ''' </summary>
    Private Sub BindDataOfWidget(c As Control)
        TryCast(c, IWidget).BindData(obj.FromDate, obj.ToDate)
    End Sub
    ''' <summary>
    ''' Calls ControlLoad on the control of every document in the view.
    ''' </summary>
    Private Sub LoadControls()
        For Each doc As Widget.Document In wdView.Documents
            LoadControlOfWidget(doc.Control)
        Next
    End Sub
    Private Sub LoadControlOfWidget(c As Control)
        TryCast(c, IWidget).ControlLoad()
    End Sub
    ''' <summary>
    ''' Rows, columns and widget documents are created first, and the stored layout is then restored
    ''' over these existing documents. A failed fetch is reported and leaves obj as the service
    ''' returned it or unchanged.
    ''' </summary>
    Private Sub LoadDashboard()
        Try
            Using db = New WCFReference.WCFServiceProvider
                obj = db.channel.DashboardRow(DashboardId)
            End Using
            If obj IsNot Nothing Then
                AddRowsAndColumns()
                AddWidgets()
                ddlPeriodContainer.EditValue = obj.PeriodId
                lblDashboardName.Caption = obj.DashboardName
                Dim s As New MemoryStream(obj.Layout)
                wdView.RestoreLayoutFromStream(s)
                wdView.DocumentSpacing = obj.ItemSpacing
                wdView.DocumentProperties.AllowFloat = False
                Me.Text = obj.DashboardName
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Empties the view's grid and documents and drops the record.
    ''' </summary>
    Private Sub ResetDashboard()
        wdView.Rows.Clear()
        wdView.Columns.Clear()
        wdView.Documents.Clear()
        obj = Nothing
    End Sub
    Private Sub btnRefresh_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRefresh.ItemClick
        BindData(True)
    End Sub
    ''' <summary>
    ''' Rebinds each widget to obj's range, then writes the range label in the same format the
    ''' period handler uses.
    ''' </summary>
    Private Sub BindData(Optional ForceBind As Boolean = False)

        For Each doc As Widget.Document In wdView.Documents
            BindDataOfWidget(doc.Control)
        Next
        lblPeriodRange.Caption = String.Format(Res.GetRes("DataRangeMsg"), Format(obj.FromDate, DataFormatExtensions.GetDateFormat()), Format(obj.ToDate, DataFormatExtensions.GetDateFormat()))
    End Sub

    Private Sub btnNewDashoard_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNewDashoard.ItemClick
    End Sub
    ''' <summary>
    ''' The dialog edits the record. The grid then grows through AddRowsAndColumns and shrinks here
    ''' by removing surplus rows and columns from the end.
    ''' </summary>
    Private Sub btnModify_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDashboard.ItemClick
        Using f As New DashboardDetailsFrm
        f.obj = Me.obj
        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            obj = f.obj
            Me.Text = obj.DashboardName
            wdView.DocumentSpacing = obj.ItemSpacing
            wdView.DocumentProperties.AllowFloat = False
            AddRowsAndColumns()
            ' Counting down keeps the remaining indices valid while removing; with 4 view rows and
            ' RowsCount 2, indices 3 and then 2 are removed.
            For i As Integer = wdView.Rows.Count - 1 To 0 Step -1
                If i > obj.RowsCount - 1 Then
                    wdView.Rows.Remove(wdView.Rows(i))
                End If
            Next
            For i As Integer = wdView.Columns.Count - 1 To 0 Step -1
                If i > obj.ColumnsCount - 1 Then
                    wdView.Columns.Remove(wdView.Columns(i))
                End If
            Next
        End If
        End Using
    End Sub
    ''' <summary>
    ''' Only appends, starting from the current count: with 2 rows in the view and RowsCount 4, two
    ''' star rows of weight 1 are added. Does nothing when obj is Nothing and never removes.
    ''' </summary>
    Private Sub AddRowsAndColumns()
        Dim rowscount As Integer = wdView.Rows.Count
        Dim colscount As Integer = wdView.Columns.Count
        If obj IsNot Nothing Then
            For i As Integer = rowscount To obj.RowsCount - 1
                wdView.Rows.AddRow(1, LengthUnitType.Star)
            Next
            For i As Integer = colscount To obj.ColumnsCount - 1
                wdView.Columns.AddColumn(1, LengthUnitType.Star)
            Next
        End If
    End Sub
    Private Sub AddWidgets()
        For Each i As DashboardItem In obj.Items
            AddWidget(i, False, False)
        Next
    End Sub
    ''' <summary>
    ''' A floating widget is placed at (100,100) with size 100x100. A docked one starts at cell 0,0
    ''' spanning 2x2 until a restored layout or the user moves it.
    ''' </summary>
    Private Sub AddWidget(DashItem As DashboardItem, IsFloating As Boolean, NewWidget As Boolean)
        Try
            Dim c As UserControl = GetWidgetUserControl(DashItem.WidgetTypeId)
            If c IsNot Nothing Then
                Dim d As Widget.Document
                If IsFloating Then
                    d = TryCast(wdView.AddFloatDocument(c), Widget.Document)
                    d.FloatLocation = New Point(100, 100)
                    d.FloatSize = New Size(100, 100)
                Else
                    d = TryCast(wdView.AddDocument(c), Widget.Document)
                    d.RowIndex = 0
                    d.ColumnIndex = 0
                    d.RowSpan = 2
                    d.ColumnSpan = 2
                End If
                ' The Tag values are what Document_CustomButtonClick matches to tell the two
                ' header buttons apart.
                Dim btnRefresh As New DevExpress.XtraBars.Docking.CustomHeaderButton
                btnRefresh.Image = ImageCollection1.Images(0)
                btnRefresh.Style = DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton
                btnRefresh.Caption = ""
                btnRefresh.Tag = "docRefresh"

                Dim btnSettings As New DevExpress.XtraBars.Docking.CustomHeaderButton
                btnSettings.Image = ImageCollection1.Images(1)
                btnSettings.Style = DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton
                btnSettings.Caption = ""
                btnSettings.Tag = "docSettings"
                d.CustomHeaderButtons.AddRange(New IButton() {btnSettings, btnRefresh})
                AddHandler d.CustomButtonClick, AddressOf Document_CustomButtonClick
                d.Caption = DashItem.ItemName
                ' Naming the control with the item's GUID is how the settings and closing handlers
                ' find the matching item in obj.Items.
                d.Control.Name = DashItem.ItemGUID
                Dim f As New Font(d.AppearanceCaption.Font.FontFamily, 10, System.Drawing.FontStyle.Bold)
                d.AppearanceCaption.Font = f
                d.AppearanceActiveCaption.Font = f
                ' The item is handed to the widget before ControlLoad. Only new widgets bind here,
                ' because Load already binds every widget of a fetched dashboard.
                TryCast(c, IWidget).DashItem = DashItem
                LoadControlOfWidget(c)
                If NewWidget Then BindDataOfWidget(d.Control)
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Acts on the view's active document rather than on the sender.
    ''' </summary>
    Private Sub Document_CustomButtonClick(sender As Object, e As Docking2010.ButtonEventArgs)
        Try
            Select Case e.Button.Properties.Tag.ToString
                Case "docRefresh"
                    Dim c As Control = wdView.ActiveDocument.Control
                    BindDataOfWidget(c)
                Case "docSettings"
                    Dim c As Control = wdView.ActiveDocument.Control
                    Dim ControlName As String = wdView.ActiveDocument.Control.Name
                    Dim Found = obj.Items.Find(Function(x As DashboardItem) x.ItemGUID = ControlName)
                    Dim f As New DashboardItemFrm
                    f.DashItem = Found
                    ' A chart widget's ChartControl is passed to the settings form.
                    If Found.WidgetTypeId = WidgetType.Chart Then
                        Dim Chart As ChartControl = TryCast(c, IWidget).WidgetControl
                        f.chart = Chart
                    End If
                    ' For the three gauge types, the gauge's current layout is serialized into the
                    ' item's GaugeLayout before the dialog opens.
                    If Found.WidgetTypeId = WidgetType.Gauge OrElse Found.WidgetTypeId = WidgetType.ModernGauge OrElse Found.WidgetTypeId = WidgetType.GaugeLinear Then
                        Dim gaug As GaugeControl = TryCast(c, IWidget).WidgetControl
                        Dim m As New MemoryStream
                        gaug.SaveLayoutToStream(m)
                        Found.GaugeLayout = m.ToArray
                    End If
                    If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                        TryCast(c, IWidget).DashItem = f.DashItem
                        ' Only chart and grid widgets are reloaded and rebound with the current
                        ' period. Every widget type then gets ControlPropertiesChanged and a new
                        ' caption.
                        If Found.WidgetTypeId = WidgetType.Chart Or Found.WidgetTypeId = WidgetType.Grid Then
                            TryCast(c, IWidget).ControlLoad()
                            TryCast(c, IWidget).BindData(obj.FromDate, obj.ToDate)
                        End If
                        TryCast(c, IWidget).ControlPropertiesChanged()
                        wdView.ActiveDocument.Caption = Found.ItemName
                    End If
            End Select
        Catch ex As Exception
            SMessage.Show(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Maps a widget type to a class name and resolves it with Type.GetType; any unlisted type
    ''' falls through to SmartMenuWdg. An unresolved name shows a message and returns Nothing, which
    ''' AddWidget skips.
    ''' </summary>
    Private Function GetWidgetUserControl(WidgetTypeId As WidgetType) As UserControl
        Dim TypeToLoad As Type = Nothing
        Select Case WidgetTypeId
            Case WidgetType.Chart
                TypeToLoad = Type.GetType("LORSAZO.ChartWdg")
            Case WidgetType.Grid
                TypeToLoad = Type.GetType("LORSAZO.GridWdg")
            Case WidgetType.Pivot
                TypeToLoad = Type.GetType("LORSAZO.PivotWdg")
            Case WidgetType.SearchBox
                TypeToLoad = Type.GetType("LORSAZO.SearchBoxWdg")
            Case WidgetType.Gauge
                TypeToLoad = Type.GetType("LORSAZO.GaugeWdg")
            Case WidgetType.GaugeLinear
                TypeToLoad = Type.GetType("LORSAZO.LinearGaugeWdg")
            Case WidgetType.ModernGauge
                TypeToLoad = Type.GetType("LORSAZO.ModernGaugeWdg")
            Case WidgetType.Card
                TypeToLoad = Type.GetType("LORSAZO.CardWdg")
            Case Else
                TypeToLoad = Type.GetType("LORSAZO.SmartMenuWdg")
        End Select
        Dim c As UserControl
        If TypeToLoad IsNot Nothing Then
            ' TryCast yields Nothing if the created type is not a UserControl.
            c = TryCast(Activator.CreateInstance(TypeToLoad), UserControl)
        Else
            XtraMessageBox.Show("User Control Not Found", Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            c = Nothing
        End If
        Return c
    End Function
    ''' <summary>
    ''' Returns the widget's WidgetControl typed as a ChartControl.
    ''' </summary>
    Private Function GetWidgetChartControl(c As Control) As ChartControl
        Return TryCast(c, IWidget).WidgetControl
    End Function
    ''' <summary>
    ''' Needs a record. Each selected widget is copied into a new item with a negative id, its
    ''' widget definition is fetched over one shared service connection, and the item is appended to
    ''' obj.Items and added as a docked, immediately bound document.
    ''' </summary>
    Private Sub btnAddWidget_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAddWidget.ItemClick
        If obj Is Nothing Then
            XtraMessageBox.Show(Res.GetRes("DashboardNotCreatedYet"), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim frm As New WidgetSelectorFrm
        If frm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim selection As List(Of LORSAZO.Model.Common.DashboardItem) = frm.GetSelectedWidgets()
            Using db = New WCFReference.WCFServiceProvider
                For Each i In selection
                    Dim iAdded As DashboardItem = New DashboardItem With {.ItemId = count, .WidgetId = i.WidgetId, .ItemName = i.ItemName, .ItemGUID = i.ItemGUID, .ShowLegend = i.ShowLegend, .PaletteName = i.PaletteName, .WidgetTypeId = i.WidgetTypeId, .ChartTypeId = i.ChartTypeId}
                    iAdded.Widget = db.channel.DashboardWidgetRow(iAdded.WidgetId)
                    obj.Items.Add(iAdded)
                    count -= 1
                    AddWidget(iAdded, False, True)
                Next
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Maps the period choice to a date range. Any other value leaves FromDate and ToDate as they
    ''' were. The custom range only opens its dialog after Load, and the other cases rebind only
    ''' after Load.
    ''' </summary>
    Private Sub ddlPeriodContainer_EditValueChanged(sender As Object, e As EventArgs) Handles ddlPeriodContainer.EditValueChanged
        Try
            btnPeriodSelection.Visibility = BarItemVisibility.Never
            Select Case CType(ddlPeriodContainer.EditValue, Integer)
                Case PeriodTypes.CurrentMonth
                    obj.FromDate = New DateTime(Today.Year, Today.Month, 1)
                    ' First of the month plus one month minus one day gives the last day; for
                    ' February in a leap year that is Feb 29.
                    obj.ToDate = New DateTime(Today.Year, Today.Month, 1).AddMonths(1).AddDays(-1)
                    If IsLoaded Then BindData(True)
                Case PeriodTypes.CurrentQuarter
                    ' For May, ((5 - 1) \ 3) * 3 + 1 = 4, so the range starts on April 1.
                    obj.FromDate = DateSerial(Today.Year, (((Today.Month - 1) \ 3) * 3) + 1, 1)
                    ' Day 0 of month 7 rolls back to the last day of month 6, so for May the range
                    ' ends on June 30.
                    obj.ToDate = DateSerial(Today.Year, (((Today.Month - 1) \ 3) * 3) + 4, 0)
                    If IsLoaded Then BindData(True)
                Case PeriodTypes.CurrentYear
                    obj.FromDate = New DateTime(Today.Year, 1, 1)
                    obj.ToDate = New DateTime(Today.Year, 12, 31)
                    If IsLoaded Then BindData(True)
                Case PeriodTypes.BetweenfromtoDates
                    btnPeriodSelection.Visibility = BarItemVisibility.Always
                    If IsLoaded Then PeriodRangeChange()
            End Select
            ' Written back so the chosen period is kept in the record when it is saved.
            obj.PeriodId = ddlPeriodContainer.EditValue
            lblPeriodRange.Caption = String.Format(Res.GetRes("DataRangeMsg"), Format(obj.FromDate, DataFormatExtensions.GetDateFormat()), Format(obj.ToDate, DataFormatExtensions.GetDateFormat()))
        Catch ex As Exception
            SMessage.Show(ex)
        End Try


    End Sub

    Private Sub btnPeriodSelection_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPeriodSelection.ItemClick
        PeriodRangeChange()
    End Sub
    ''' <summary>
    ''' The dialog opens prefilled with the current range. OK stores the new range and rebinds every
    ''' widget; cancel changes nothing.
    ''' </summary>
    Private Sub PeriodRangeChange()
        Dim f As New ListPeriodSelectionFrm
        f.dtpFrom.DateTime = obj.FromDate
        f.dtpTo.DateTime = obj.ToDate
        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            obj.FromDate = f.dtpFrom.DateTime
            obj.ToDate = f.dtpTo.DateTime
            BindData(True)
        End If
    End Sub
    ''' <summary>
    ''' The view layout is serialized into obj before the save call. The id the service returns
    ''' replaces obj's id and is also written through Reg.Set under the key DashboardId.
    ''' </summary>
    Private Sub btnSave_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSave.ItemClick
        Dim s As New MemoryStream()
        wdView.SaveLayoutToStream(s)
        obj.Layout = s.ToArray()
        Using db = New WCFReference.WCFServiceProvider
            obj.DashboardId = db.channel.DashboardSave(obj, CurrentUser.UserId)
        End Using
        Reg.Set("DashboardId", obj.DashboardId.ToString)
        XtraMessageBox.Show(Res.GetRes("DashboardSaved"), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Reapplies the layout bytes held in obj, from the last load or save, without fetching again.
    ''' Does nothing when there are none.
    ''' </summary>
    Private Sub btnRestore_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRestore.ItemClick
        If obj.Layout Is Nothing Then Exit Sub
        Dim s As New MemoryStream(obj.Layout)
        wdView.RestoreLayoutFromStream(s)
        XtraMessageBox.Show(Res.GetRes("DashboardRestored"), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub wdView_DocumentActivated(sender As Object, e As DocumentEventArgs) Handles wdView.DocumentActivated

    End Sub

    ''' <summary>
    ''' A closed widget's item is flagged IsDeleted rather than removed, so it stays in obj.Items
    ''' for the next save. Documents whose name matches no item are ignored.
    ''' </summary>
    Private Sub wdView_DocumentClosing(sender As Object, e As DocumentCancelEventArgs) Handles wdView.DocumentClosing
        Try
            Dim ControlName As String = e.Document.Control.Name
            If obj.Items.Exists(Function(x) x.ItemGUID = ControlName) Then
                obj.Items.Find(Function(x) x.ItemGUID = ControlName).IsDeleted = True
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub


    Private Sub DashboardFrm_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
    End Sub

    Private Sub wdView_PopupMenuShowing(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.PopupMenuShowingEventArgs) Handles wdView.PopupMenuShowing
    End Sub

End Class

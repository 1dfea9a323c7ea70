Imports System.IO
Imports LORSAZO.Model.Common

''' <summary>
''' Shows the Value of the first row of the widget's query on a gauge. The scale runs over the widget's gauge ranges;
''' a layout saved from the widget settings (DashItem.GaugeLayout) takes its place.
''' </summary>
Public Class GaugeWdg
    Implements IWidget

    Public Property DashItem As DashboardItem Implements IWidget.DashItem

    Public ReadOnly Property WidgetControl As Object Implements IWidget.WidgetControl
        Get
            Return gcGauge
        End Get
    End Property

    Public Sub ControlLoad() Implements IWidget.ControlLoad
        ControlPropertiesChanged()
    End Sub

    Public Sub BindData(FromDate As Date, ToDate As Date) Implements IWidget.BindData
        Try
            Dim dtExec = DashboardWidgetExecute(DashItem.Widget.WidgetId, FromDate, ToDate)
            ' No row, no Value column or a null value shows 0.
            If dtExec.Rows.Count > 0 AndAlso dtExec.Columns("Value") IsNot Nothing AndAlso Not IsDBNull(dtExec.Rows(0)("Value")) Then
                gcGauge.Value = CDbl(dtExec.Rows(0)("Value"))
            Else
                gcGauge.Value = 0
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Public Sub ControlPropertiesChanged() Implements IWidget.ControlPropertiesChanged
        Dim ranges = DashItem.Widget.GaugeRanges
        If ranges IsNot Nothing AndAlso ranges.Count > 0 Then
            gcGauge.Minimum = ranges.Min(Function(r) r.StartValue)
            gcGauge.Maximum = ranges.Max(Function(r) r.EndValue)
        End If
        If DashItem.GaugeLayout IsNot Nothing Then gcGauge.RestoreLayoutFromStream(New MemoryStream(DashItem.GaugeLayout))
    End Sub
End Class

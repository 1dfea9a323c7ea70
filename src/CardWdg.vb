' Shows one dashboard figure as a card: ControlLoad sets the caption, and BindData runs the
' widget's query for a date span, writes the single row's Value and colours it by the first gauge
' range that contains it.
Imports DevExpress.XtraEditors

Public Class CardWdg
    Implements IWidget

    Public Property DashItem As LORSAZO.Model.Common.DashboardItem Implements IWidget.DashItem
    Public ReadOnly Property WidgetControl As Object Implements IWidget.WidgetControl
        Get
            Return lblValue
        End Get
    End Property

    Public Sub ControlLoad() Implements IWidget.ControlLoad
        lblDescription.Text = DashItem.Widget.Description

        ControlPropertiesChanged()
    End Sub
    Public Sub BindData(FromDate As Date, ToDate As Date) Implements IWidget.BindData
        Try
            Dim dtExec = WidgetHelper.DashboardWidgetExecute(DashItem.Widget.WidgetId, FromDate, ToDate)
            ' Any other row count, zero included, leaves the card unchanged.
            If dtExec.Rows.Count = 1 Then
                Dim dr = dtExec.Rows(0)
                If dtExec.Columns("Value") IsNot Nothing Then
                    lblValue.Text = dr("Value").ToString
                    ' A non-numeric Value throws here, after its text is already shown, and the
                    ' catch reports it.
                    Dim v = CDec(dr("Value"))
                    For Each gR As LORSAZO.Model.Common.DashboardGaugeRange In DashItem.Widget.GaugeRanges
                        ' Both ends are inclusive, so with ranges 0–10 and 10–20 a value of 10
                        ' gets the first range's colour.
                        If Convert.ToSingle(v) >= gR.StartValue And Convert.ToSingle(v) <= gR.EndValue Then
                            lblValue.BackColor = Color.FromArgb(gR.RangeColor)
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Public Sub ControlPropertiesChanged() Implements IWidget.ControlPropertiesChanged

    End Sub
End Class

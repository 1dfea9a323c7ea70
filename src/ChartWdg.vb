''' <summary>
''' The chart widget: BaseWdg, which builds the chart from the widget's data members and binds it to the query's rows.
''' </summary>
Public Class ChartWdg
    Inherits BaseWdg

End Class

''' <summary>
''' The linear gauge widget: GaugeWdg, the first row's Value of the widget's query on a gauge.
''' </summary>
Public Class LinearGaugeWdg
    Inherits GaugeWdg

End Class

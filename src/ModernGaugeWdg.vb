''' <summary>
''' The modern gauge widget: GaugeWdg, the first row's Value of the widget's query on a gauge.
''' </summary>
Public Class ModernGaugeWdg
    Inherits GaugeWdg

End Class

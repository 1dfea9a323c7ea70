''' <summary>
''' Dashboard widget contract: load control, bind data for a date range, react to property changes.
''' </summary>
Public Interface IWidget
    Property DashItem() As LORSAZO.Model.Common.DashboardItem
    Sub ControlLoad()
    Sub BindData(FromDate As Date, ToDate As Date)
    ReadOnly Property WidgetControl() As Object
    Sub ControlPropertiesChanged()
End Interface

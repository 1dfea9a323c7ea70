''' <summary>
''' The small record-information mark placed at the bottom of some detail forms.
''' </summary>
Public Class RecordInfoCtl

End Class

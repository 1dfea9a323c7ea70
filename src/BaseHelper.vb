''' <summary>
''' Base of Helper; Helper's members are all its own.
''' </summary>
Public Class BaseHelper
End Class

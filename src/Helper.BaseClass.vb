Partial Public Class Helper
    Inherits BaseHelper
End Class

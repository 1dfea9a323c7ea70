Imports LORSAZO.Model.Context
Imports DevExpress.CodeParser
Imports LORSAZO.Util
Imports DevExpress.DataAccess.Native.Data
Imports DevExpress.XtraPrinting.BarCode
Imports LORSAZO.Model
Imports DevExpress.XtraPrinting

Partial Friend Class ListHelper

End Class

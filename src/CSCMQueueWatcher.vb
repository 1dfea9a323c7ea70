' Declares a class with no members, state or behavior.
Imports DevExpress.Spreadsheet

Public Class CSCMQueueWatcher
End Class

' Opens a record's details form without a list by packing the list type and record id into
' ListArgs for OpenDetailsForm.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraTab
Imports LORSAZO.Model.Common
Imports System.Windows.Forms
Partial Friend Class ListHelper
#Region "Open Details From Out of A List"

    Public Shared Function OpenDetailsFormOutOfList(ByVal LType As ListType,
                                                    ByVal RecordId As Integer) As DialogResult

        ' Only ListType and SelectedRecordId are set here; OpenDetailsForm's dialog result is
        ' returned to the caller as is.
        Return OpenDetailsForm(New ListArgs() With {.ListType = LType, .SelectedRecordId = RecordId})
    End Function

#End Region
End Class

Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base

''' <summary>
''' What a user does with the keyboard and mouse, for controls that have no public way to do it.
''' </summary>
Public Module Ui

    Public Sub PressKey(ctrl As Control, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctrl, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>
    ''' Double-clicks the row of the view whose field has the value (which becomes the focused row).
    ''' </summary>
    Public Sub DoubleClickRow(view As ColumnView, FieldName As String, Value As Object)
        FocusRow(view, FieldName, Value)
        GetType(ColumnView).GetMethod("RaiseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(view, Nothing)
    End Sub

    Public Function FocusRow(view As ColumnView, FieldName As String, Value As Object) As Integer
        For h As Integer = 0 To view.DataRowCount - 1
            If Object.Equals(view.GetRowCellValue(h, FieldName), Value) Then
                view.FocusedRowHandle = h
                Return h
            End If
        Next
        Return -1
    End Function

End Module

Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base
Imports LORSAZO
Imports LORSAZO.Model.Utility

''' <summary>
''' What a user does with the keyboard and mouse, for controls that have no public way to do it.
''' </summary>
Public Module Ui

    Public Sub PressKey(ctrl As Control, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctrl, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>A name no other record has: the prefix and a short random suffix.</summary>
    Public Function Unique(Prefix As String) As String
        Return Prefix & " " & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>A key pressed in a grid view (its KeyDown, then its grid control's).</summary>
    Public Sub PressGridKey(view As ColumnView, key As Keys)
        GetType(ColumnView).GetMethod("RaiseKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(view, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>
    ''' Double-clicks the row of the view whose field has the value (which becomes the focused row).
    ''' </summary>
    Public Sub DoubleClickRow(view As ColumnView, FieldName As String, Value As Object)
        FocusRow(view, FieldName, Value)
        GetType(ColumnView).GetMethod("RaiseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(view, Nothing)
    End Sub

    Public Sub DoubleClickAt(ctrl As Control, x As Integer, y As Integer)
        GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctrl, {New MouseEventArgs(MouseButtons.Left, 2, x, y, 0)})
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

    ''' <summary>
    ''' Opens a drawer entry of the main window as the user does (focus, Enter); returns the window it opened.
    ''' </summary>
    Public Function OpenFromDrawer(FormCode As String) As Form
        Dim mdi As SMARTMDIFrm = PublicMdl.MDIForm
        Dim before = Application.OpenForms.Cast(Of Form).ToList()
        Dim node = mdi.trvDrawer.GetNodeList().First(Function(n) CType(mdi.trvDrawer.GetDataRecordByNode(n), utForm).FormCode = FormCode)
        mdi.trvDrawer.FocusedNode = node
        Ui.PressKey(mdi.trvDrawer, Keys.Enter)
        ' Not the notifications alert (a plain Form of the stand-in), which the main window's timer may pop up meanwhile.
        Return Application.OpenForms.Cast(Of Form).First(Function(f) Not before.Contains(f) AndAlso f.GetType() IsNot GetType(Form))
    End Function

    ''' <summary>The text of the pages that a report viewer shows.</summary>
    Public Function PreparedText(viewer As ReportViewerFrm) As String
        Using ms As New IO.MemoryStream
            viewer.rpt.SavePrepared(ms)
            Return Text.Encoding.UTF8.GetString(ms.ToArray())
        End Using
    End Function

    ''' <summary>The text of the report preview that is open, which is then closed.</summary>
    Public Function PreviewedText() As String
        Dim viewer = Application.OpenForms.OfType(Of ReportViewerFrm)().Single()
        PreviewedText = PreparedText(viewer)
        viewer.Close()
    End Function

End Module

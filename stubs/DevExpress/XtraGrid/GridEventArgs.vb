' Stand-in for DevExpress XtraGrid event arguments (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.Data
    ''' <summary>
    ''' DevExpress also passes an Action telling whether rows were added, removed or refreshed; this
    ''' stub carries only ControllerRow.
    ''' </summary>
    Public Class SelectionChangedEventArgs
        Inherits EventArgs
        Public Sub New(controllerRow As Integer)
            Me.ControllerRow = controllerRow
        End Sub
        Public ReadOnly Property ControllerRow As Integer
    End Class
    Public Delegate Sub SelectionChangedEventHandler(sender As Object, e As SelectionChangedEventArgs)
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    ''' <summary>
    ''' The previous focused row handle, which DevExpress passes as PrevFocusedRowHandle, is not
    ''' carried in this stub.
    ''' </summary>
    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(focusedRowHandle As Integer)
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class
    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class
    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)

    Public Class RowFilterEventArgs
        Inherits EventArgs
        Public Sub New(listSourceRow As Integer)
            Me.ListSourceRow = listSourceRow
            Visible = True
        End Sub
        Public ReadOnly Property ListSourceRow As Integer
        Public Property Visible As Boolean
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub RowFilterEventHandler(sender As Object, e As RowFilterEventArgs)

    ''' <summary>
    ''' DevExpress pairs IsGetData with IsSetData; this stub has only IsGetData.
    ''' </summary>
    Public Class CustomColumnDataEventArgs
        Inherits EventArgs
        Public Sub New(column As GridColumn, listSourceRowIndex As Integer, row As Object, value As Object, isGetData As Boolean)
            Me.Column = column
            Me.ListSourceRowIndex = listSourceRowIndex
            Me.Row = row
            Me.Value = value
            Me.IsGetData = isGetData
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property Row As Object
        Public Property Value As Object
        Public ReadOnly Property IsGetData As Boolean
    End Class
    Public Delegate Sub CustomColumnDataEventHandler(sender As Object, e As CustomColumnDataEventArgs)

    ''' <summary>
    ''' No Graphics, Bounds or Cache are passed in this stub, unlike DevExpress, so a handler can
    ''' change text and appearance but has nothing to paint with.
    ''' </summary>
    Public Class RowCellCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, cellValue As Object, displayText As String, appearance As DevExpress.Utils.AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.CellValue = cellValue
            Me.DisplayText = displayText
            Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public Property CellValue As Object
        Public Property DisplayText As String
        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub RowCellCustomDrawEventHandler(sender As Object, e As RowCellCustomDrawEventArgs)

    Public Class RowObjectEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, row As Object)
            Me.RowHandle = rowHandle
            Me.Row = row
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
    End Class
    Public Delegate Sub RowObjectEventHandler(sender As Object, e As RowObjectEventArgs)
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class InitNewRowEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
    End Class
    Public Delegate Sub InitNewRowEventHandler(sender As Object, e As InitNewRowEventArgs)

    Public Class RowIndicatorCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, displayText As String)
            Me.RowHandle = rowHandle
            Info = New IndicatorInfo With {.DisplayText = displayText}
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Info As IndicatorInfo
        Public Property Handled As Boolean
        Public Class IndicatorInfo
            Public Property DisplayText As String
        End Class
    End Class
    Public Delegate Sub RowIndicatorCustomDrawEventHandler(sender As Object, e As RowIndicatorCustomDrawEventArgs)

    ' The appearance a data row is drawn with, set by the view's RowStyle handlers.
    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, appearance As DevExpress.Utils.AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
    End Class
    Public Delegate Sub RowStyleEventHandler(sender As Object, e As RowStyleEventArgs)
End Namespace

' Stand-in for DevExpress PropertyGridControl (not served by any registry here), on System.Windows.Forms.
Namespace DevExpress.XtraVerticalGrid.Events
    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(item As GridItem, value As Object)
            Me.Item = item
            Me.Value = value
        End Sub
        Public ReadOnly Property Item As GridItem
        Public ReadOnly Property Value As Object
    End Class
    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)
End Namespace

Namespace DevExpress.XtraVerticalGrid
    Public Class PropertyGridOptionsView
        ''' <summary>
        ''' Stored only and never read here, whereas in DevExpress it decides whether read-only rows
        ''' get their own appearance.
        ''' </summary>
        Public Property AllowReadOnlyRowAppearance As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
    End Class

    ' The WinForms PropertyGrid over SelectedObject; an edited value fires CellValueChanged.
    Public Class PropertyGridControl
        Inherits PropertyGrid
        Implements ISupportInitialize

        Public Event CellValueChanged As Events.CellValueChangedEventHandler
        Public ReadOnly Property OptionsView As New PropertyGridOptionsView()

        Protected Overrides Sub OnPropertyValueChanged(e As PropertyValueChangedEventArgs)
            MyBase.OnPropertyValueChanged(e)
            RaiseEvent CellValueChanged(Me, New Events.CellValueChangedEventArgs(e.ChangedItem, e.ChangedItem?.Value))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

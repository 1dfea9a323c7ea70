' Stand-in for DevExpress ListBoxControl and CheckedListBoxControl (not served by any registry here), on System.Windows.Forms.
Namespace DevExpress.XtraEditors
    Public Class ListBoxControl
        Inherits ListBox
        Public Sub New()
            IntegralHeight = False
        End Sub
    End Class

    ' A CheckedListBox bound through DataSource/DisplayMember/ValueMember; GetItemValue reads the ValueMember.
    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize

        Public Sub New()
            IntegralHeight = False
        End Sub

        Public Property HotTrackItems As Boolean
        ' Kept only: the WinForms CheckedListBox allows no multiple selection (the checks carry the choice).
        Public Shadows Property SelectionMode As SelectionMode = SelectionMode.One

        Public ReadOnly Property ItemCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Function GetItemValue(index As Integer) As Object
            If index < 0 OrElse index >= Items.Count Then Return Nothing
            Dim item = Items(index)
            If TypeOf item Is Controls.ListBoxItem Then Return CType(item, Controls.ListBoxItem).Value
            Return If(String.IsNullOrEmpty(ValueMember), item, ListData.GetValue(item, ValueMember))
        End Function

        Public Sub CheckAll()
            For i = 0 To Items.Count - 1
                SetItemChecked(i, True)
            Next
        End Sub

        Public Sub UnCheckAll()
            For i = 0 To Items.Count - 1
                SetItemChecked(i, False)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

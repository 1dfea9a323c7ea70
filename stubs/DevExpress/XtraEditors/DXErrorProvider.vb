' Stand-in for DevExpress DXErrorProvider and calendar cell styling (not served by any registry here), on System.Windows.Forms.
Namespace DevExpress.XtraEditors.DXErrorProvider

    ''' Error provider that shows its icon beside a control with an error and knows whether any control has one.
    Public Class DXErrorProvider
        Inherits ErrorProvider

        Private ReadOnly _errors As New Dictionary(Of Control, String)

        Public Sub New()
            BlinkStyle = ErrorBlinkStyle.NeverBlink
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' Takes only a control and its text; the DevExpress SetError also has an ErrorType
        ''' overload, which this stub lacks, so every error shows the single WinForms icon.
        ''' </summary>
        Public Shadows Sub SetError(control As Control, value As String)
            If control Is Nothing Then Return
            If String.IsNullOrEmpty(value) Then _errors.Remove(control) Else _errors(control) = value
            MyBase.SetError(control, If(value, ""))
        End Sub

        Public ReadOnly Property HasErrors As Boolean
            Get
                Return _errors.Count > 0
            End Get
        End Property

        Public Sub ClearErrors()
            _errors.Clear()
            Clear()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Class CalendarControl
        Inherits MonthCalendar
    End Class

    Public Interface ICalendarCellStyleProvider
        Sub UpdateAppearance(cell As CalendarCellStyle)
    End Interface

    Public Class CalendarCellStyle
        Public Sub New([date] As Date)
            Me.Date = [date]
            Appearance.Font = Control.DefaultFont
        End Sub
        Public ReadOnly Property [Date] As Date
        Public Property Description As String
        Public Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public Property DescriptionAppearance As DevExpress.Utils.AppearanceObject
    End Class

    Public Class BaseContainerValidateEditorEventArgs
        Inherits EventArgs
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
    End Class

    Public Delegate Sub BaseContainerValidateEditorEventHandler(sender As Object, e As BaseContainerValidateEditorEventArgs)

End Namespace

Imports System.Windows.Forms
Imports LORSAZO

''' <summary>
''' Closes every modal window (message boxes, dialogs) that opens while it watches, and keeps their
''' captions, so that code which asks the user something can run in a test.
''' </summary>
Public Class DialogWatcher
    Implements IDisposable

    Public ReadOnly Closed As New List(Of String)
    ''' <summary>
    ''' The answer given to each dialog (Yes to a question, for example); None just closes it.
    ''' </summary>
    Public Property Answer As DialogResult = DialogResult.None
    ''' <summary>
    ''' Drives a dialog of the program's own (fills it, clicks its buttons); the dialog is left to it.
    ''' </summary>
    Public Property Handler As Action(Of Form)
    ''' <summary>
    ''' The errors the program reported (its exception window), which fail the test.
    ''' </summary>
    Public ReadOnly Errors As New List(Of String)
    Private WithEvents tmr As New Timer With {.Interval = 100}
    Private ReadOnly _Before As New HashSet(Of Form)

    Public Sub New()
        For Each f As Form In Application.OpenForms
            _Before.Add(f)
        Next
        tmr.Start()
    End Sub

    Private Sub tmr_Tick(sender As Object, e As EventArgs) Handles tmr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso Not _Before.Contains(f) Then
                _Before.Add(f)
                Closed.Add(f.Text)
                If TypeOf f Is ExceptionFrm Then
                    Errors.Add(CType(f, ExceptionFrm).ex.ToString())
                    f.Close()
                ElseIf Handler IsNot Nothing AndAlso f.GetType().Assembly IsNot GetType(Form).Assembly Then
                    Handler.Invoke(f)
                ElseIf Answer <> DialogResult.None Then
                    f.DialogResult = Answer
                Else
                    f.Close()
                End If
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Stop()
        tmr.Dispose()
        Assert.True(Errors.Count = 0, String.Join(Environment.NewLine, Errors))
    End Sub
End Class

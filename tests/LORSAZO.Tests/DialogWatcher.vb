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
    ''' Answers given instead of Answer to the dialogs whose texts hold the key.
    ''' </summary>
    Public ReadOnly Replies As New Dictionary(Of String, DialogResult)
    ''' <summary>
    ''' Drives a dialog of the program's own (fills it, clicks its buttons); the dialog is left to it.
    ''' </summary>
    Public Property Handler As Action(Of Form)
    ''' <summary>
    ''' The path typed into a save-file dialog, which is then saved.
    ''' </summary>
    Public Property SaveAs As String
    ''' <summary>
    ''' The file chosen in an open-file dialog, or the folder chosen in a folder dialog.
    ''' </summary>
    Public Property Choose As String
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
            If f.Modal AndAlso Not _Before.Contains(f) AndAlso IsShown(f) Then
                _Before.Add(f)
                Closed.Add(f.Text)
                If TypeOf f Is ExceptionFrm Then
                    Errors.Add(CType(f, ExceptionFrm).ex.ToString())
                    f.Close()
                ElseIf TypeOf f Is ThreadExceptionDialog Then
                    Errors.Add("Unhandled: " & String.Join(" ", AllTexts(f)))
                    f.DialogResult = DialogResult.Ignore
                ElseIf SaveAs IsNot Nothing AndAlso AllControls(f).OfType(Of Button).Any(Function(b) b.Text = "Save") Then
                    ' Mono's own file dialog: its file name box is the editable combo box.
                    AllControls(f).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = SaveAs
                    AllControls(f).OfType(Of Button).First(Function(c) c.Text = "Save").PerformClick()
                ElseIf Choose IsNot Nothing AndAlso f.GetType().Assembly Is GetType(Form).Assembly AndAlso AllControls(f).OfType(Of Button).Any(Function(b) b.Text = "Open") Then
                    AllControls(f).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = Choose
                    AllControls(f).OfType(Of Button).First(Function(c) c.Text = "Open").PerformClick()
                ElseIf Choose IsNot Nothing AndAlso TypeOf DialogOwner(f) Is FolderBrowserDialog Then
                    ' Mono's folder dialog has no box to type a path in: its choice is set as its tree sets it.
                    GetType(FolderBrowserDialog).GetField("selectedPath", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(DialogOwner(f), Choose)
                    f.DialogResult = DialogResult.OK
                ElseIf Handler IsNot Nothing AndAlso f.GetType().Assembly IsNot GetType(Form).Assembly Then
                    ' Run after this tick, so that the dialogs the handler itself opens are watched too.
                    f.BeginInvoke(New Action(Sub() Drive(f)))
                ElseIf Replies.Keys.Any(Function(k) AllTexts(f).Any(Function(t) t.Contains(k))) Then
                    f.DialogResult = Replies.First(Function(r) AllTexts(f).Any(Function(t) t.Contains(r.Key))).Value
                ElseIf Answer <> DialogResult.None Then
                    f.DialogResult = Answer
                Else
                    f.Close()
                End If
            End If
        Next
    End Sub

    ''' <summary>The common dialog (file, folder) that Mono's dialog window belongs to; Nothing for other windows.</summary>
    Private Shared Function DialogOwner(f As Form) As Object
        Dim owner = f.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(owner Is Nothing, Nothing, owner.GetValue(f))
    End Function

    ''' <summary>
    ''' Whether the dialog's Load is over (Mono raises Shown after it). A form's Load may pump messages (Application.DoEvents),
    ''' which would otherwise run this watcher, and the handler, inside it, on a form not yet bound.
    ''' </summary>
    Private Shared Function IsShown(f As Form) As Boolean
        Dim shown = GetType(Form).GetField("shown_raised", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return shown Is Nothing OrElse CBool(shown.GetValue(f))
    End Function

    Private Shared Iterator Function AllControls(c As Control) As IEnumerable(Of Control)
        For Each child As Control In c.Controls
            Yield child
            For Each x In AllControls(child)
                Yield x
            Next
        Next
    End Function

    ''' <summary>The texts of the controls, and the message of Mono's message box (which draws it itself).</summary>
    Private Shared Function AllTexts(c As Control) As IEnumerable(Of String)
        Dim message = c.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return AllControls(c).Where(Function(x) x.Text <> "").Select(Function(x) x.Text).
            Concat(If(message Is Nothing, {}, {CStr(message.GetValue(c))}))
    End Function

    Private Sub Drive(f As Form)
        Try
            Handler.Invoke(f)
        Catch ex As Exception
            Errors.Add(ex.ToString())
            f.Close()
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Stop()
        tmr.Dispose()
        Dim reported As String = String.Join(Environment.NewLine, Errors)
        Dim count As Integer = Errors.Count
        Errors.Clear()
        Assert.True(count = 0, reported)
    End Sub
End Class

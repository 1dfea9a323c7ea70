' Stand-in for DevExpress XtraMessageBox and XtraSplashScreen (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    ' A modal message box; the answer is the button the user presses.
    Public NotInheritable Class XtraMessageBox
        ''' <summary>
        ''' These overloads show the standard Windows Forms message box, unlike DevExpress, which
        ''' shows its own skinned message form.
        ''' </summary>
        Public Shared Function Show(text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function

        Public Shared Function Show(text As String, caption As String) As DialogResult
            Return MessageBox.Show(text, caption)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(text, caption, buttons)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function

        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, icon)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraSplashScreen
    ' The base of a splash form shown by SplashScreenManager.ShowForm.
    Public Class SplashScreen
        Inherits Form

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
        End Sub
    End Class

    ' The small "please wait" form of ShowWaitForm.
    Friend Class WaitForm
        Inherits Form

        ''' <summary>
        ''' The wait form here is just a caption and a centered label, with no animated progress
        ''' indicator like the DevExpress wait form has.
        ''' </summary>
        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedSingle
            ControlBox = False
            StartPosition = FormStartPosition.CenterParent
            ShowInTaskbar = False
            ClientSize = New Size(240, 60)
            Text = Localizer.Active.GetLocalizedString(StringId.WaitFormCaption)
            Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
                                         .Text = Localizer.Active.GetLocalizedString(StringId.WaitFormDescription)})
        End Sub
    End Class

    ' Shows a splash form (ShowForm/CloseForm, one at a time, Default is its manager) and a wait form over a parent form.
    Public Class SplashScreenManager
        Inherits Component

        Private _form As Form
        Private ReadOnly _parent As Form

        Public Sub New()
        End Sub

        Public Sub New(parentForm As Form)
            _parent = parentForm
        End Sub

        Public Shared ReadOnly Property [Default] As SplashScreenManager

        Public ReadOnly Property IsSplashFormVisible As Boolean
            Get
                Return _form IsNot Nothing AndAlso Not _form.IsDisposed AndAlso _form.Visible
            End Get
        End Property

        ''' <summary>
        ''' useFadeIn and useFadeOut are ignored, and the splash form is shown on the calling
        ''' thread. DevExpress runs the splash form on its own thread and can fade it in and out.
        ''' </summary>
        Public Shared Sub ShowForm(splashFormType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            If _Default IsNot Nothing Then CloseForm()
            Dim m As New SplashScreenManager()
            m.Open(CType(Activator.CreateInstance(splashFormType), Form), Nothing)
            _Default = m
        End Sub

        Public Shared Sub CloseForm()
            If _Default Is Nothing Then Return
            _Default.Close()
            _Default = Nothing
        End Sub

        Public Sub ShowWaitForm()
            If IsSplashFormVisible Then Return
            Open(New WaitForm(), _parent)
        End Sub

        Public Sub CloseWaitForm()
            Close()
        End Sub

        Private Sub Open(f As Form, owner As Form)
            _form = f
            If owner IsNot Nothing AndAlso owner.Visible Then
                f.StartPosition = FormStartPosition.Manual
                f.Location = New Point(owner.Left + (owner.Width - f.Width) \ 2, owner.Top + (owner.Height - f.Height) \ 2)
                f.Show(owner)
            Else
                f.Show()
            End If
            f.Refresh()
            Application.DoEvents()
        End Sub

        Private Sub Close()
            If _form Is Nothing Then Return
            If Not _form.IsDisposed Then
                _form.Close()
                _form.Dispose()
            End If
            _form = Nothing
        End Sub
    End Class
End Namespace

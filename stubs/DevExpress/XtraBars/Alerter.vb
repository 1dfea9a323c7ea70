' Stand-in for DevExpress XtraBars.Alerter (alert windows) (not served by any registry here), on System.Windows.Forms.
Namespace DevExpress.XtraBars.Alerter

    Public Class AlertInfo
        Public Sub New(caption As String, text As String)
            Me.Caption = caption
            Me.Text = text
        End Sub
        Public Property Caption As String
        Public Property Text As String
        Public Property Image As Image
        Public Property Tag As Object
    End Class

    Public Class AlertClickEventArgs
        Inherits EventArgs
        Public Sub New(info As AlertInfo, form As Form)
            Me.Info = info
            AlertForm = form
        End Sub
        Public ReadOnly Property Info As AlertInfo
        ''' <summary>
        ''' A plain Form here; in DevExpress this property is an AlertForm.
        ''' </summary>
        Public ReadOnly Property AlertForm As Form
    End Class

    Public Delegate Sub AlertClickEventHandler(sender As Object, e As AlertClickEventArgs)

    ''' Shows a caption and a text in a small window at the lower right of the screen that closes by itself
    ''' after AutoFormDelay milliseconds; a click on it raises AlertClick.
    Public Class AlertControl
        Inherits Component

        Public Event AlertClick As AlertClickEventHandler

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property AutoFormDelay As Integer = 7000

        Public Sub Show(owner As Form, caption As String, text As String)
            Show(owner, New AlertInfo(caption, text))
        End Sub

        Public Sub Show(owner As Form, caption As String, text As String, image As Image)
            Show(owner, New AlertInfo(caption, text) With {.Image = image})
        End Sub

        Public Sub Show(owner As Form, info As AlertInfo)
            Dim f As New Form() With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False, .TopMost = True,
                .StartPosition = FormStartPosition.Manual, .Size = New Size(320, 110), .Text = info.Caption, .BackColor = SystemColors.Info}
            Dim lblText As New Label() With {.Text = info.Text, .Dock = DockStyle.Fill, .Padding = New Padding(6), .Cursor = Cursors.Hand}
            f.Controls.Add(lblText)
            If info.Image IsNot Nothing Then
                f.Controls.Add(New PictureBox() With {.Image = info.Image, .Dock = DockStyle.Left, .Width = 48, .SizeMode = PictureBoxSizeMode.CenterImage})
            End If
            Dim area = Screen.FromControl(If(CType(owner, Control), f)).WorkingArea
            ' Each alert takes the same corner spot, so alerts shown together overlap here;
            ' DevExpress stacks them.
            f.Location = New Point(area.Right - f.Width - 8, area.Bottom - f.Height - 8)
            Dim timer As New Timer() With {.Interval = Math.Max(1, AutoFormDelay)}
            AddHandler timer.Tick, Sub(s, e) f.Close()
            AddHandler f.FormClosed, Sub(s, e) timer.Dispose()
            Dim clicked As EventHandler = Sub(s, e)
                                              RaiseEvent AlertClick(Me, New AlertClickEventArgs(info, f))
                                              f.Close()
                                          End Sub
            AddHandler lblText.Click, clicked
            AddHandler f.Click, clicked
            f.Show()
            timer.Start()
        End Sub
    End Class

End Namespace

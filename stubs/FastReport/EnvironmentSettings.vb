' Stand-in for FastReport's EnvironmentSettings (designer, preview, e-mail and report settings shared by every report)
' and its designer: a plain editor of the report definition's XML (see Report.vb).
Imports System.ComponentModel

Namespace FastReport
    Public Class PreviewSettings
        Public Property Buttons As PreviewButtons = PreviewButtons.All
        Public Property Icon As Icon
        Public Property Text As String = ""
    End Class

    Public Class ReportSettings
        Public Property ImageLocationRoot As String
    End Class

    ' As in FastReport, the settings belong to the whole program: every instance reads and writes the same ones.
    Public Class EnvironmentSettings
        Inherits Component
        Friend Shared CurrentDesigner As New Design.DesignerSettings()
        Friend Shared CurrentPreview As New PreviewSettings()
        Private Shared _email As New Export.Email.EmailSettings()
        Private Shared _report As New ReportSettings()
        Private Shared _style As Utils.UIStyle
        Private Shared _ribbon As Boolean
        Private Shared _customSave As Design.OpenSaveDialogEventHandler

        Public Property DesignerSettings As Design.DesignerSettings
            Get
                Return CurrentDesigner
            End Get
            Set(value As Design.DesignerSettings)
                CurrentDesigner = value
            End Set
        End Property

        Public Property PreviewSettings As PreviewSettings
            Get
                Return CurrentPreview
            End Get
            Set(value As PreviewSettings)
                CurrentPreview = value
            End Set
        End Property

        Public Property EmailSettings As Export.Email.EmailSettings
            Get
                Return _email
            End Get
            Set(value As Export.Email.EmailSettings)
                _email = value
            End Set
        End Property

        Public Property ReportSettings As ReportSettings
            Get
                Return _report
            End Get
            Set(value As ReportSettings)
                _report = value
            End Set
        End Property

        ''' <summary>
        ''' Stored only; the designer here never reads UIStyle or UseRibbonUI, whereas FastReport
        ''' uses them to style its designer and preview windows.
        ''' </summary>
        Public Property UIStyle As Utils.UIStyle
            Get
                Return _style
            End Get
            Set(value As Utils.UIStyle)
                _style = value
            End Set
        End Property

        Public Property UseRibbonUI As Boolean
            Get
                Return _ribbon
            End Get
            Set(value As Boolean)
                _ribbon = value
            End Set
        End Property

        ' Raised when the designer saves its report; without a handler the designer asks for a file.
        Public Custom Event CustomSaveDialog As Design.OpenSaveDialogEventHandler
            AddHandler(value As Design.OpenSaveDialogEventHandler)
                _customSave = CType([Delegate].Combine(_customSave, value), Design.OpenSaveDialogEventHandler)
            End AddHandler
            RemoveHandler(value As Design.OpenSaveDialogEventHandler)
                _customSave = CType([Delegate].Remove(_customSave, value), Design.OpenSaveDialogEventHandler)
            End RemoveHandler
            RaiseEvent(sender As Object, e As Design.OpenSaveDialogEventArgs)
                If _customSave IsNot Nothing Then _customSave(sender, e)
            End RaiseEvent
        End Event

        Friend Shared Function RaiseCustomSave(d As Design.Designer) As Boolean
            If _customSave Is Nothing Then Return False
            _customSave(d, New Design.OpenSaveDialogEventArgs(d))
            Return True
        End Function
    End Class
End Namespace

Namespace FastReport.Export.Email
    Public Class EmailSettings
        Public Property Address As String = ""
        Public Property Host As String = ""
        Public Property MessageTemplate As String = ""
        Public Property Name As String = ""
        Public Property Password As String = ""
        Public Property UserName As String = ""
    End Class
End Namespace

Namespace FastReport.Design
    ''' <summary>
    ''' Empty here, so nothing can be restricted; FastReport's class has switches such as
    ''' DontSaveReport and DontCreateReport that lock designer actions.
    ''' </summary>
    Public Class DesignerRestrictions
    End Class

    Public Class DesignerSettings
        Public Property ApplicationConnection As Object
        Public Property DefaultFont As Font = New Font("Arial", 10)
        Public Property Icon As Icon
        Public Property Restrictions As New DesignerRestrictions()
        Public Property Text As String = ""
        Public Property ShowInTaskbar As Boolean
    End Class

    Public Delegate Sub OpenSaveDialogEventHandler(sender As Object, e As OpenSaveDialogEventArgs)

    ''' <summary>
    ''' Carries only the designer; FastReport's version also has FileName and Cancel, so handlers
    ''' here can neither cancel the save nor return a file name.
    ''' </summary>
    Public Class OpenSaveDialogEventArgs
        Inherits EventArgs
        Public Sub New(designer As Designer)
            Me.Designer = designer
        End Sub
        Public ReadOnly Property Designer As Designer
    End Class

    ' The designer: the definition's XML in an editor; Save puts the edited definition into the report and saves it.
    Public Class Designer
        Inherits UserControl
        Private ReadOnly _text As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .AcceptsTab = True, .Dock = DockStyle.Fill}

        Public Sub New(report As Report)
            Me.Report = report
            Dim bar As New ToolStrip()
            AddHandler bar.Items.Add("Save").Click, Sub() SaveReport()
            AddHandler bar.Items.Add("Close").Click, Sub() If FindForm() IsNot Nothing Then FindForm().Close()
            _text.Font = New Font(FontFamily.GenericMonospace, 10)
            Using ms As New IO.MemoryStream()
                report.Save(ms)
                _text.Text = System.Text.Encoding.UTF8.GetString(ms.ToArray()).TrimStart(ChrW(&HFEFF))
            End Using
            Controls.Add(_text)
            Controls.Add(bar)
        End Sub

        Public ReadOnly Property Report As Report

        Private Sub SaveReport()
            Try
                Report.Load(New IO.MemoryStream(System.Text.Encoding.UTF8.GetBytes(_text.Text)))
                If EnvironmentSettings.RaiseCustomSave(Me) Then Return
                Using dlg As New SaveFileDialog With {.Filter = "Report (*.frx)|*.frx", .FileName = Report.FileName}
                    If dlg.ShowDialog() <> DialogResult.OK Then Return
                    Using fs = IO.File.Create(dlg.FileName)
                        Report.Save(fs)
                    End Using
                    Report.FileName = dlg.FileName
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Designer", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Sub
    End Class

    Friend Class DesignerForm
        Inherits Form

        Public Sub New(report As Report)
            Dim s = EnvironmentSettings.CurrentDesigner
            Controls.Add(New Designer(report) With {.Dock = DockStyle.Fill})
            Text = If(s.Text <> "", s.Text, "Designer")
            If s.Icon IsNot Nothing Then Icon = s.Icon
            ShowInTaskbar = s.ShowInTaskbar
            Size = New Size(900, 700)
            StartPosition = FormStartPosition.CenterScreen
        End Sub
    End Class
End Namespace

' Stand-in for DevExpress XtraForm, XtraUserControl and the editors' Localizer (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors
    Public Class FormIconOptions
        Private ReadOnly _form As Form
        Private _svg As Utils.Svg.SvgImage

        Friend Sub New(form As Form)
            _form = form
        End Sub

        Public Property Icon As Icon
            Get
                Return _form.Icon
            End Get
            Set(value As Icon)
                If value IsNot Nothing Then _form.Icon = value
            End Set
        End Property

        Public Property SvgImage As Utils.Svg.SvgImage
            Get
                Return _svg
            End Get
            Set(value As Utils.Svg.SvgImage)
                _svg = value
                If value Is Nothing Then Return
                Try
                    _form.Icon = Icon.FromHandle(value.Render(New Size(32, 32)).GetHicon())
                Catch ex As Exception
                End Try
            End Set
        End Property
    End Class

    Public Class XtraForm
        Inherits Form

        Public Sub New()
            Appearance = New AppearanceObject()
            IconOptions = New FormIconOptions(Me)
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property IconOptions As FormIconOptions
        ''' <summary>
        ''' FormBorderEffect is only stored in this stub and changes nothing on screen, unlike
        ''' DevExpress, whose XtraForm draws the chosen shadow or glow around the form.
        ''' </summary>
        Public Property FormBorderEffect As FormBorderEffect
    End Class

    Public Class XtraUserControl
        Inherits UserControl

        Public Sub New()
            Appearance = New AppearanceObject()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    ' The strings the stand-in's own UI shows; a derived localizer translates them.
    Public Enum StringId
        OK = 0
        Cancel = 1
        Yes = 2
        No = 3
        WaitFormCaption = 4
        WaitFormDescription = 5
    End Enum

    Public Class Localizer
        Private Shared _active As Localizer

        Public Shared Property Active As Localizer
            Get
                If _active Is Nothing Then _active = CreateDefaultLocalizer()
                Return _active
            End Get
            Set(value As Localizer)
                _active = value
            End Set
        End Property

        Public Shared Function CreateDefaultLocalizer() As Localizer
            Return New Localizer()
        End Function

        Public Overridable Function GetLocalizedString(id As StringId) As String
            Select Case id
                Case StringId.OK : Return "OK"
                Case StringId.Cancel : Return "Cancel"
                Case StringId.Yes : Return "Yes"
                Case StringId.No : Return "No"
                Case StringId.WaitFormCaption : Return "Please Wait"
                Case Else : Return "Loading ..."
            End Select
        End Function
    End Class
End Namespace

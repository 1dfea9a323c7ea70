' Stand-in for DevExpress repository items (editor settings, also used as in-place editors) (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Mask

    ''' <summary>
    ''' This stub has only three mask kinds; the DevExpress enum also has others, such as RegEx and
    ''' Simple.
    ''' </summary>
    Public Enum MaskType
        None = 0
        DateTime = 1
        Numeric = 3
    End Enum

    Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property IgnoreMaskBlank As Boolean = True
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private _initCount As Integer
        Private _readOnly As Boolean
        Private _nullText As String = ""

        Friend Event PropertiesChanged As EventHandler
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event KeyDown As KeyEventHandler

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As BorderStyles = BorderStyles.Default
        Public Property Appearance As New AppearanceObject()
        Public Property AppearanceReadOnly As New AppearanceObject()
        Public Property AppearanceFocused As New AppearanceObject()
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property EditFormat As New FormatInfo()

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property NullText As String
            Get
                Return _nullText
            End Get
            Set(value As String)
                _nullText = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public ReadOnly Property IsLoading As Boolean
            Get
                Return _initCount > 0
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            OnPropertiesChanged()
        End Sub

        Protected Sub OnPropertiesChanged()
            If _initCount = 0 Then RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub

        ''' Text shown for a value, by DisplayFormat; NullText for an empty value. Grid and tree cells use it too.
        Public Overridable Function GetDisplayText(value As Object) As String
            If IsNullValue(value) Then Return NullText
            Return FormatValue(value, DisplayFormat)
        End Function

        ''' Editor that edits a value in place with these settings (grid and tree cells).
        Public Overridable Function CreateEditor() As BaseEdit
            Return Nothing
        End Function

        Friend Shared Function IsNullValue(value As Object) As Boolean
            Return value Is Nothing OrElse TypeOf value Is DBNull
        End Function

        Friend Shared Function FormatValue(value As Object, format As FormatInfo) As String
            If IsNullValue(value) Then Return ""
            If format IsNot Nothing AndAlso Not String.IsNullOrEmpty(format.FormatString) AndAlso TypeOf value Is IFormattable Then
                Try
                    Return format.GetDisplayText(value)
                Catch ex As FormatException
                End Try
            End If
            Return Convert.ToString(value)
        End Function

        Friend Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub

        Friend Sub RaiseEditValueChanging(sender As Object, e As ChangingEventArgs)
            RaiseEvent EditValueChanging(sender, e)
        End Sub

        Friend Sub RaiseKeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyDown(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private _maxLength As Integer
        Private _passwordChar As Char = ControlChars.NullChar
        Private _prompt As String = ""
        Private _casing As CharacterCasing = CharacterCasing.Normal

        Public ReadOnly Property Mask As New DevExpress.XtraEditors.Mask.MaskProperties()
        Public ReadOnly Property MaskSettings As New MaskSettingsCollection(Me)
        Public Property BeepOnError As Boolean
        Public Property HideSelection As Boolean = True

        Public Property EditMask As String
            Get
                Return Mask.EditMask
            End Get
            Set(value As String)
                Mask.EditMask = If(value, "")
            End Set
        End Property

        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property PasswordChar As Char
            Get
                Return _passwordChar
            End Get
            Set(value As Char)
                _passwordChar = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property NullValuePrompt As String
            Get
                Return _prompt
            End Get
            Set(value As String)
                _prompt = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return _casing
            End Get
            Set(value As CharacterCasing)
                _casing = value
                OnPropertiesChanged()
            End Set
        End Property

        ''' The format that shows a value: the mask when it serves as display format, else DisplayFormat.
        Friend Function ShownFormat(editing As Boolean) As FormatInfo
            If Mask.UseMaskAsDisplayFormat AndAlso Mask.EditMask <> "" Then
                Return New FormatInfo() With {.FormatType = If(Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric, FormatType.Numeric, FormatType.Custom), .FormatString = Mask.EditMask}
            End If
            Return If(editing AndAlso Not String.IsNullOrEmpty(EditFormat.FormatString), EditFormat, DisplayFormat)
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            If IsNullValue(value) Then Return NullText
            Return FormatValue(value, ShownFormat(False))
        End Function

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New TextEdit()
            ed.SetProperties(Me)
            Return ed
        End Function

        Public Class MaskSettingsCollection
            Private ReadOnly _owner As RepositoryItemTextEdit
            Friend Sub New(owner As RepositoryItemTextEdit)
                _owner = owner
            End Sub
            ''' <summary>
            ''' Only the "mask" key has any effect in this stub, and every other settings key that
            ''' DevExpress accepts is dropped. When no mask type is set yet, the type is guessed
            ''' from the text: one standard numeric letter with optional digits, such as "n2", gives
            ''' Numeric, and any other text gives DateTime.
            ''' </summary>
            Public Sub [Set](key As String, value As Object)
                If Not String.Equals(key, "mask", StringComparison.OrdinalIgnoreCase) Then Return
                Dim m As String = Convert.ToString(value)
                _owner.Mask.EditMask = m
                If _owner.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None Then
                    _owner.Mask.MaskType = If(System.Text.RegularExpressions.Regex.IsMatch(m, "^[nNcCpPfFdD]\d*$"),
                        DevExpress.XtraEditors.Mask.MaskType.Numeric, DevExpress.XtraEditors.Mask.MaskType.DateTime)
                End If
            End Sub
        End Class
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Private _style As TextEditStyles = TextEditStyles.Standard

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Public Sub New()
            AddHandler Buttons.CollectionChanged, Sub(s, e) OnPropertiesChanged()
        End Sub

        Public ReadOnly Property Buttons As New EditorButtonCollection()

        Public Property TextEditStyle As TextEditStyles
            Get
                Return _style
            End Get
            Set(value As TextEditStyles)
                _style = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Overrides Function CreateEditor() As BaseEdit
            Dim ed As New ButtonEdit()
            ed.SetProperties(Me)
            Return ed
        End Function

        Friend Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub

        Friend Sub RaiseButtonPressed(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(sender, e)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum EditValueChangedFiringMode
        [Default] = 0
        Buffered = 1
    End Enum
End Namespace

Imports LORSAZO.Model.Common
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' A field that holds the id of a record of a list and shows its text: the ellipsis button picks the
''' record through QBrowse (a list or a tree by QBView), the delete button clears it (-1).
''' </summary>
Public Class QBrowseFieldCtrl

#Region "Properties"

    Private _EditValue As Integer = -1
    Private _QBText As String = ""

    Public Property QBType As ListType = ListType.enuNone
    Public Property QBView As QuickBrowseView = QuickBrowseView.ListView
    Public Property QBParam1 As Integer = -1
    Public Property QBParam2 As Integer = -1
    Public Property QBActiveOnly As Boolean = True
    ''' <summary>
    ''' -1 browses the current company.
    ''' </summary>
    Public Property _CompanyId As Integer = -1

    ''' <summary>
    ''' Raised whenever EditValue changes, by the user or by code (a record being loaded).
    ''' </summary>
    Public Event EditValueChanged()

    ''' <summary>
    ''' The chosen record's id, -1 for none. Setting it reads the record's text from the server.
    ''' </summary>
    Public Property EditValue As Integer
        Get
            Return _EditValue
        End Get
        Set(value As Integer)
            If value = _EditValue Then Exit Property
            Dim Text As String = ""
            Try
                If value > 0 AndAlso Not DesignMode AndAlso QBType <> ListType.enuNone Then Text = QBrowse.GetQBText(QBType, value)
            Catch ex As Exception
                SMessage.Show(ex, "")
            End Try
            SetValue(value, Text)
        End Set
    End Property

    Public Property QBText As String
        Get
            Return _QBText
        End Get
        Set(value As String)
            _QBText = If(value, "")
            txtQBField.Text = _QBText
        End Set
    End Property

    Public Property QBEnabled As Boolean
        Get
            Return txtQBField.Enabled
        End Get
        Set(value As Boolean)
            txtQBField.Enabled = value
        End Set
    End Property

    Public Property TextFontSize As Single
        Get
            Return txtQBField.Font.Size
        End Get
        Set(value As Single)
            If value > 0 Then txtQBField.Font = New Font(txtQBField.Font.FontFamily, value, txtQBField.Font.Style)
        End Set
    End Property

#End Region

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        Me.SetRTL()
    End Sub

    Private Sub SetValue(ByVal Value As Integer, ByVal Text As String)
        Dim Changed As Boolean = Value <> _EditValue
        _EditValue = Value
        QBText = Text
        If Changed Then RaiseEvent EditValueChanged()
    End Sub

    ''' <summary>
    ''' Lets the user pick a record; a cancelled browse leaves the value as it was.
    ''' </summary>
    Public Sub QuickBrowse()
        Try
            Dim Result As QBrowseResult
            If QBView = QuickBrowseView.TreeView Then
                Result = QBrowse.ShowTreeView(QBType, QBParam1, _CompanyId)
            Else
                Result = QBrowse.ShowListView(QBType, -1, QBParam1, QBParam2, _CompanyId, QBActiveOnly)
            End If
            If Result IsNot Nothing Then SetValue(Result.QValue, Result.QText)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub txtQBField_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtQBField.ButtonClick
        If e.Button.Kind = ButtonPredefines.Delete Then
            SetValue(-1, "")
        Else
            QuickBrowse()
        End If
    End Sub

    Private Sub txtQBField_DoubleClick(sender As Object, e As EventArgs) Handles txtQBField.DoubleClick
        If txtQBField.Enabled Then QuickBrowse()
    End Sub

End Class

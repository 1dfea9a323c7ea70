''' <summary>
''' Shows a list dialog that hosts ListCtl1 and relays its result to the caller. The caller sets the
''' public fields, then shows the form. On Load those settings are copied into the control, which is
''' then built and bound. The form closes when the control reports a selection, which is stored in
''' lstQBrowseResult with an OK result, when the control supplies its own dialog result, or when
''' Cancel is pressed.
''' </summary>
Public Class ListFrm
    Public _CompanyId As Integer = -1
    Public _ListType As Model.Common.ListType
    Public _ValueMember As String
    Public _DisplayMember As String
    Public Event QBrowseSelected(RecordValue As Integer, RecordDisplay As String)
    Public _QuickBrowse As Boolean
    Public _ActiveOnly As Boolean = False
    Public lstQBrowseResult As List(Of QBrowseResult)
    Public Property _WithPeriodFilter As Boolean = False
    Public _LookupTypeId As Integer = -1
    Public Param1 As Integer = -1
    Public Param2 As Integer = -1
    Public _MultiSelectQBrowse As Boolean 'allow list control to be checkable
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub LocalizeMe()
    End Sub

    ''' <summary>
    ''' The fields are copied only here, so changing them after the form has loaded has no effect on
    ''' the control. All settings are assigned before LoadListControl and BindData, so both calls
    ''' see the final configuration.
    ''' </summary>
    Private Sub ListFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListCtl1._CompanyId = _CompanyId
        ListCtl1._ListType = _ListType
        ListCtl1._LookupTypeId = _LookupTypeId
        ListCtl1._ValueMember = _ValueMember
        ListCtl1._DisplayMember = _DisplayMember
        ListCtl1._QuickBrowse = _QuickBrowse
        ListCtl1._ActiveOnly = _ActiveOnly
        ListCtl1._WithPeriodFilter = _WithPeriodFilter
        ListCtl1._MultiSelectQBrowse = _MultiSelectQBrowse
        ListCtl1.Param1 = Param1
        ListCtl1.Param2 = Param2
        ListCtl1._FormIcon = Me.Icon
        ListCtl1.LoadListControl()
        ListCtl1.BindData(False)
    End Sub

    ''' <summary>
    ''' The caller reads lstQBrowseResult after ShowDialog returns OK.
    ''' </summary>
    Private Sub ListCtl1_QBrowseSelected(lst As List(Of QBrowseResult)) Handles ListCtl1.QBrowseSelected
        lstQBrowseResult = lst
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' The control chooses the result; the form only passes it on and closes.
    ''' </summary>
    Private Sub ListCtl1_DialogResultChanged(dlg As DialogResult) Handles ListCtl1.DialogResultChanged
        Me.DialogResult = dlg
        Me.Close()
    End Sub

    ''' <summary>
    ''' No result list is stored here, so lstQBrowseResult keeps whatever value it had.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class

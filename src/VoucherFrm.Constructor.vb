Partial Public Class VoucherFrm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' This is a public field, not a property, so callers write it directly and no code runs when
    ''' it changes.
    ''' </summary>
    Public _ReadOnly As Boolean = False 'View Mode.

    ''' <summary>
    ''' Defaults to False, so callers must set it explicitly.
    ''' </summary>
    Public Property DialogVoucher As Boolean = False
    ''' <summary>
    ''' Holds -1 until a caller assigns a voucher id, so -1 must never be used as a real id.
    ''' </summary>
    Public Property VhrId As Integer = -1

    ''' <summary>
    ''' InitializeComponent has to run first, because the control fields stay Nothing until it
    ''' creates them. LocalizeMe and the SetRTL calls come after it so they have controls to work
    ''' on.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL()
        ' The two tab pages get their own SetRTL calls besides the one made on the form, so keep
        ' all three calls when adding or reordering tabs.
        Me.tabLines.SetRTL()
        Me.tabDocuments.SetRTL()
    End Sub
End Class

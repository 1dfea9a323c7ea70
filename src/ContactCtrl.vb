' Shows and edits the contacts attached to one reference, identified by the RefName and RefId
' properties, in a grid bound to the in-memory list lstContacts. Callers set the reference first
' and then call BindData, which fills the list from the service and must run before adding,
' resetting or saving. Adding and editing go through a ContactFrm dialog. Deleting with the Delete
' key only flags a contact, and the grid's row filter then hides it. SaveData sends the whole list
' back in a single service call.
Imports DevExpress.XtraGrid.Views.Base
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference

Public Class ContactCtrl
    Private lstContacts As List(Of Contact)
    Private _RefName As String = ""
    Public Property RefName() As String
        Get
            Return _RefName
        End Get
        Set(ByVal Value As String)
            _RefName = Value
        End Set
    End Property
    ''' <summary>
    ''' A value of -1 means no reference is set, so BindData starts an empty list instead of
    ''' querying the service.
    ''' </summary>
    Private _RefId As Integer = -1
    Public Property RefId() As Integer
        Get
            Return _RefId
        End Get
        Set(ByVal Value As Integer)
            _RefId = Value
        End Set
    End Property

    Private FocusedRow As Contact
    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        colEmail.SetRes("Email", "")
        colExtension.SetRes("Extension", "")
        colFullName.SetRes("Name", "")
        colJobTitle.SetRes("JobTitle", "")
        colMobileNo.SetRes("MobileNo", "")
        colPhoneNo.SetRes("PhoneNo", "")
        colTitle.SetRes("Title", "")
        btnNew.SetRes("New", "")
    End Sub
    Public Sub BindData()
        Try
            ddlTitle.FillLookup(LookupTypeEnum.RefContactTitle, False, "", "", "LookupName")
            ' If either part of the reference is missing, the grid starts empty and new contacts
            ' collect locally until SaveData runs.
            If RefName = "" OrElse RefId = -1 Then
                lstContacts = New List(Of Contact)
            Else
                Using Client = New WCFServiceProvider
                    lstContacts = Client.channel.ContactList(RefName, RefId, False)
                End Using
            End If

            grdData.DataSource = lstContacts
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Public Sub SaveData()
        Try
            If lstContacts IsNot Nothing Then
                ' Each contact, including new and flagged ones, is stamped with the current
                ' reference first, so changing RefName or RefId after BindData moves every listed
                ' contact to the new reference on save.
                For Each Contact In lstContacts
                    Contact.RefName = RefName
                    Contact.RefId = RefId
                Next
                Using Client As New WCFServiceProvider
                    Client.channel.ContactSave(lstContacts, CurrentUser.UserId)
                End Using
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Keeps RefName but clears RefId, so the next BindData yields an empty list; lstContacts must
    ''' already exist from BindData.
    ''' </summary>
    Public Sub Reset()
        lstContacts.Clear()
        RefId = -1
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Dim _ContactFrm = New ContactFrm
        If _ContactFrm.ShowDialog() = DialogResult.OK Then
            lstContacts.Add(_ContactFrm.obj)
            grdView.RefreshData()
        End If
    End Sub

    Private Sub grdView_DoubleClick(sender As Object, e As EventArgs) Handles grdView.DoubleClick
        FocusedRow = grdView.GetRow(grdView.FocusedRowHandle)
        If FocusedRow Is Nothing Then Exit Sub
        Dim _ContactFrm = New ContactFrm With {.obj = FocusedRow}
        If _ContactFrm.ShowDialog() = DialogResult.OK Then
            FocusedRow = _ContactFrm.obj
            grdView.RefreshData()
        End If
    End Sub

    Private Sub grdView_CustomRowFilter(sender As Object, e As RowFilterEventArgs) Handles grdView.CustomRowFilter
        ' Flagged rows are only hidden, so they remain in lstContacts and reach ContactSave with
        ' IsDeleted set.
        Dim Item = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).DataController.GetListSourceRow(e.ListSourceRow)
        If Not Item Is Nothing Then
            If CType(Item, Contact).IsDeleted Then
                e.Visible = False
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub grdView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        RefreshFocusedRow()
    End Sub
    ''' <summary>
    ''' FocusedRow follows grid focus so that KeyDown can act on it; it is Nothing when no row has
    ''' focus.
    ''' </summary>
    Private Sub RefreshFocusedRow()
        Try
            FocusedRow = grdView.GetRow(grdView.FocusedRowHandle)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub grdView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdView.KeyDown
        Try
            If FocusedRow IsNot Nothing Then
                If e.KeyCode = Keys.Delete Then
                    ' Refreshing reruns CustomRowFilter, which hides the flagged row.
                    FocusedRow.IsDeleted = True
                    grdView.RefreshData()
                End If
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
End Class

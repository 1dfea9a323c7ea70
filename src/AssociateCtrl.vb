Imports System.ComponentModel
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference

''' <summary>
''' Links a record to items of the kind SType names: the items not linked on the left, the linked
''' ones on the right, moved across with the buttons between them.
''' </summary>
Public Class AssociateCtrl

    Public Enum AssociateView
        Move
    End Enum

    ''' <summary>
    ''' SType chooses which kind of item AssociateList and AssociateSave work on, so it must be set
    ''' before LoadData runs.
    ''' </summary>
    Public Property SType As AssociateType
    Public Property SView As AssociateView = AssociateView.Move

    ''' <summary>
    ''' LoadData replaces these two lists rather than clearing them, so BindLists must run
    ''' afterwards to point the list boxes at the new instances.
    ''' </summary>
    Private lstAvailable As New BindingList(Of Lookup)
    Private lstAssociated As New BindingList(Of Lookup)

    Public Sub New()
        InitializeComponent()
        Me.SetRTL()
    End Sub

    ''' <summary>
    ''' The False flag fetches the items not linked and True fetches the linked ones. A RecordId of
    ''' -1 gets an empty linked list without a second call. Errors are shown to the user, not
    ''' thrown.
    ''' </summary>
    Public Sub LoadData(RecordId As Integer)
        Try
            Using wcf As New WCFServiceProvider
                lstAvailable = New BindingList(Of Lookup)(wcf.channel.AssociateList(SType, RecordId, False))
                lstAssociated = New BindingList(Of Lookup)(If(RecordId = -1, New List(Of Lookup), wcf.channel.AssociateList(SType, RecordId, True)))
            End Using
            BindLists()
        Catch ex As Exception
            ex.Show()
        End Try
    End Sub

    ''' <summary>
    ''' The linked ids go to the server as one comma-separated string, e.g. ids 3, 7 and 12 become
    ''' "3,7,12", and an empty right list sends "".
    ''' </summary>
    Public Sub SaveData(RecordId As Integer)
        Dim Ids As String = String.Join(",", lstAssociated.Select(Function(x) x.LookupId))
        Using wcf As New WCFServiceProvider
            wcf.channel.AssociateSave(SType, RecordId, Ids, CurrentUser.UserId)
        End Using
    End Sub

    Private Sub BindLists()
        lstFrom.DataSource = lstAvailable
        lstTo.DataSource = lstAssociated
        lstFrom.DisplayMember = "LookupName"
        lstTo.DisplayMember = "LookupName"
    End Sub

    ''' <summary>
    ''' Moves the picked items (or all of them) from one list to the other.
    ''' </summary>
    Private Sub MoveItems(src As ListBox, FromList As BindingList(Of Lookup), ToList As BindingList(Of Lookup), All As Boolean)
        ' The items are copied into a new list first, because removing them from FromList inside
        ' the loop would alter the collection being walked.
        Dim items As List(Of Lookup) = If(All, FromList.ToList, src.SelectedItems.Cast(Of Lookup).ToList)
        For Each itm In items
            FromList.Remove(itm)
            ToList.Add(itm)
        Next
    End Sub

    ''' <summary>
    ''' One handler serves both buttons, and comparing sender with btnAddAll decides whether every
    ''' item moves.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click, btnAddAll.Click
        MoveItems(lstFrom, lstAvailable, lstAssociated, sender Is btnAddAll)
    End Sub

    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click, btnRemoveAll.Click
        MoveItems(lstTo, lstAssociated, lstAvailable, sender Is btnRemoveAll)
    End Sub

    ''' <summary>
    ''' A double-click moves only the selected items, never the whole list.
    ''' </summary>
    Private Sub lstFrom_DoubleClick(sender As Object, e As EventArgs) Handles lstFrom.DoubleClick
        MoveItems(lstFrom, lstAvailable, lstAssociated, False)
    End Sub

    Private Sub lstTo_DoubleClick(sender As Object, e As EventArgs) Handles lstTo.DoubleClick
        MoveItems(lstTo, lstAssociated, lstAvailable, False)
    End Sub

End Class

' Edits one ticket category in a form, loading it by id through a WCF service channel and saving
' it back. On load, the details bar gets the tree list, the parent picker is seeded from
' _ParentId, and the record is bound unless _RecordId is -1, which marks a new category. The
' details bar drives the rest: choosing another record rebinds the form, and a successful
' save-and-new resets it. Save replaces _RecordId with the id the service returns.
Imports LORSAZO.Model.CRM
Imports LORSAZO.WCFReference
Imports LORSAZO.Model.Common

Public Class TicketCategoryFrm

#Region "Local declaration"

    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Only seeds the parent picker; binding an existing record overwrites it with that record's
    ''' ParentId.
    ''' </summary>
    Public _ParentId As Integer = -1

#End Region


#Region "Constructors"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub

#End Region


#Region "Localization"

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        lblCategoryName.SetRes("CategoryName", ":")
        lblParent.SetRes("Parent", ":")
        chkIsActive.SetRes("Active", "")
    End Sub

#End Region


#Region "Screen events"

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentTreeListControl = tlControl
            DetailsBarCtl1.LoadControl(_RecordId)

            qbParent.EditValue = _ParentId
            txtName.SetReqField()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim objRow As TicketCategory = Nothing

                Using sp As New WCFReference.WCFServiceProvider
                    objRow = sp.channel.TicketCategoryRow(_RecordId)
                End Using

                If objRow IsNot Nothing Then

                    txtName.Text = objRow.CategoryName
                    qbParent.EditValue = objRow.ParentId
                    chkIsActive.Checked = objRow.IsActive
                    DetailsBarCtl1.RecordInfo = objRow.RecordInfo
                    Me.Text = objRow.CategoryName
                End If

            Else
                Me.Text = Res.GetRes("[New]", "")
            End If

            ' Runs for new records too, so the access control holds -1 until a save supplies a
            ' real id.
            AccessCtl1.RefId = _RecordId

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then
                Return False
            End If

            Dim obj As New TicketCategory
            obj.CategoryId = _RecordId
            obj.CategoryName = txtName.Text
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.ParentId = qbParent.EditValue
            obj.IsActive = chkIsActive.Checked

            Using sp As New WCFReference.WCFServiceProvider
                ' Storing the returned id gives AccessCtl1.SaveData the saved record's id instead
                ' of -1 for a new category.
                _RecordId = sp.channel.TicketCategorySave(obj, CurrentUser.UserId)
            End Using

            AccessCtl1.SaveData(_RecordId)

            Return True

        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function


    Private Function IsValidForm() As Boolean
        err.ClearErrors()

        ' Only empty text fails; a name of spaces passes.
        If txtName.Text = "" Then
            err.SetError(txtName, Res.GetRes("RequiredField", ""))
        End If

        Return Not err.HasErrors
    End Function

#End Region


#Region "Events"

    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        InitializeControls()

        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()

        ' Reset runs only after a successful save, so a failed save keeps what the user entered.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

#End Region


#Region "Misc Methods"

    Private Sub Reset()
        _RecordId = -1


        ' Only the name is cleared; the parent and active values carry over into the next new
        ' record.
        txtName.Text = ""
        AccessCtl1.RefId = -1
        Me.Text = Res.GetRes("[New]", "")
    End Sub


#End Region


    ''' <summary>
    ''' Handed to the details bar in InitializeControls as its tree list.
    ''' </summary>
    Public tlControl As TreeListCtl
End Class

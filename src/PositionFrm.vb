' Edits one HR position record through a details-bar form. On load, InitializeControls prepares
' the group lookup and the details bar, then BindDataRow fetches the record from the WCF service
' when _RecordId is not -1 and fills the fields and title. The details bar drives the rest:
' choosing another record rebinds the form, and its Save event validates, builds a Position from
' the fields and sends it to PositionSave. _RecordId is the state these steps share.
Imports LORSAZO.Common.Constants
Imports LORSAZO.Model.Common
Imports LORSAZO.Common
Imports DevExpress.XtraBars
Imports LORSAZO.WCFReference

Public Class PositionFrm

#Region " Public Fields "
    ''' <summary>
    ''' -1 means no stored record, so BindDataRow loads nothing and titles the form as new.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Handed to the details bar in InitializeControls, so it must be set before the form loads.
    ''' </summary>
    Public lControl As ListCtl
#End Region

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        lblName.SetRes("Name")
        lblGroup.SetRes("Group")
        lblDescription.SetRes("Description")
    End Sub

#Region " Custom Functions "
    'define Functions/Subs used only by this form
    Private Sub InitializeControls()
        Try
            ddlPositionGroup.FillLookup(LookupTypeEnum.PositionGroup)
            ' The list control is assigned before LoadControl runs with the current record id.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            txtName.SetReqField()
        Catch ex As Exception
            ex.Show()
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim c As LORSAZO.Model.HR.Position = Nothing
                Using cls As New LORSAZO.WCFReference.WCFServiceProvider
                    c = cls.channel.PositionRow(_RecordId)
                End Using
                If Not c Is Nothing Then
                    Me.txtName.Text = c.PositionName
                    Me.txtAltPositionName.Text = c.AltPositionName
                    ddlPositionGroup.EditValue = c.PositionGroupId
                    txtDescription.Text = c.Description
                    DetailsBarCtl1.RecordInfo = c.RecordInfo
                    Me.Text = c.PositionName
                End If
            Else
                Me.Text = PublicMdl.Res.GetRes("[New]")
            End If
            ' The prefix is added in both branches, e.g. "Position: " followed by the position
            ' name.
            Me.Text = "Position" & ": " & Me.Text
        Catch ex As Exception
            ex.Show()
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then
                Return False
            End If

            Dim c As New LORSAZO.Model.HR.Position
            c.CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId
            ' A -1 here sends the record as not yet stored.
            c.PositionId = _RecordId
            c.PositionName = txtName.Text
            c.AltPositionName = txtAltPositionName.Text
            c.Description = txtDescription.Text
            c.PositionGroupId = ddlPositionGroup.EditValue

            Using cls As New LORSAZO.WCFReference.WCFServiceProvider
                ' The returned id replaces _RecordId, so a later save sends that id instead of -1.
                _RecordId = cls.channel.PositionSave(c, PublicMdl.CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            ex.Show()
            Return False
        End Try
    End Function
#End Region

#Region " Subs "
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub

    Private Function IsValidForm() As Boolean
        'Checks if the form data are valid
        err.ClearErrors()

        ' Only the name is checked; an empty name leaves an error, so Save stops before calling
        ' the service.
        If txtName.Text = "" Then
            err.SetError(txtName, PublicMdl.Res.GetRes("RequiredField"))
        End If
        Return (Not err.HasErrors)
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    'DetailsBar Events
    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        ' Reports the result back to the details bar.
        e.Succeded = Save()

        ' The form is cleared only when the save worked and save-and-new was requested.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    Private Sub Reset()
        _RecordId = -1
        txtName.Text = ""
        txtAltPositionName.Text = ""
        txtDescription.Text = ""
        ddlPositionGroup.FillLookup(LookupTypeEnum.PositionGroup)
        Me.Text = PublicMdl.Res.GetRes("[New]")
    End Sub

#End Region


End Class

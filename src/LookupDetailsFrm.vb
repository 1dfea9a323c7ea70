' Edits one lookup record of a given lookup type through a WCF service. On load it hands the list
' control to the details bar, fills the image dropdown and marks the name required, then fetches
' the record when the id is not -1. After that the details bar drives the form: selecting another
' record rebinds the fields, and its save event validates, sends the record and keeps the returned
' id, clearing the form for save-and-new.
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class LookupDetailsFrm

    ''' <summary>
    ''' -1 means a new record; Save replaces it with the id the service returns, so later saves send
    ''' that id.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Sent with every fetch and save but never set in this class, so callers must assign it before
    ''' the form loads.
    ''' </summary>
    Public _LookupTypeId As Integer = -1
    ''' <summary>
    ''' Must be assigned before Load, because InitializeControls hands it to the details bar.
    ''' </summary>
    Public lControl As ListCtl

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        LocalizeMe()
        SetRTL(Me)
        SetRTL(Me.tabGeneral)
    End Sub

    Private Sub LocalizeMe()
        SetRes(Me.tabGeneral, "General", "")
        SetRes(Me.lblDescription, "Description", ":")
        SetRes(Me.lblImage, "Image", ":")
        SetRes(Me.lblSortNo, "Order", ":")
    End Sub

    ' Load Controls Needed Data
    Private Sub InitializeControls()
        Try

            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            FillLookup(ddlImage, LookupTypeEnum.DrawingsLookups, False, True, "", True, -1, -1, "")

            SetReqField(txtName)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim Lookup As Lookup = Nothing

                Using client As New WCFServiceProvider
                    Lookup = client.channel.LookupRow(_LookupTypeId, _RecordId)
                End Using

                ' When the service returns Nothing, the fields and caption keep whatever they
                ' showed before.
                If Not IsNothing(Lookup) Then
                    txtName.Text = Lookup.LookupName
                    ddlImage.EditValue = Lookup.ImageIndex

                    txtSortNo.EditValue = Lookup.SortNo

                    Me.Text = Lookup.LookupName
                End If

            Else
                Me.Text = Res.GetRes("[New]", "")
            End If

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If IsValidForm() = False Then Return False

            Dim Lookup As New Lookup
            Lookup.LookupId = _RecordId
            Lookup.LookupName = txtName.Text
            Lookup.ImageIndex = CInt(ddlImage.EditValue)
            Lookup.SortNo = CInt(txtSortNo.EditValue)

            Using client As New WCFServiceProvider

                _RecordId = client.channel.LookupSave(_LookupTypeId, Lookup)

            End Using

            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean

        ' Errors from an earlier attempt are cleared first so they cannot block this one.
        err.ClearErrors()
        'Validate Name
        If Me.txtName.Text = "" Then
            err.SetError(Me.txtName, Res.GetRes("RequiredField", ""))
        End If

        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        InitializeControls()

        BindDataRow()

    End Sub


    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId

        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()

        ' The form is reset only after a successful save, so a failed save-and-new keeps the
        ' user's input.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    Private Sub Reset()
        ' Only the id and name are cleared; the image and order keep their values for the next new
        ' record.
        _RecordId = -1
        txtName.Text = ""

        Me.Text = Res.GetRes("[New]", "")
    End Sub

End Class

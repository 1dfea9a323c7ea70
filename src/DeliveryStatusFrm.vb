' Edits a single delivery status record: its name, color, sort number and image. On load, the
' details bar gets the list control and the current record id, and the image lookup is filled. The
' record is then fetched through the WCF service into the controls. When the id is -1, the caption
' is set to the "new" text instead. A save from the details bar validates the name, builds a
' DeliveryStatus from the controls, sends it with the current user's id and keeps the id the
' service returns. Selecting another record in the bar rebinds the form.
Imports LORSAZO.CRM4311
Imports LORSAZO.WCFReference
Imports LORSAZO.Model.CRM
Imports LORSAZO.Model.Validator
Imports LORSAZO.Model

Public Class DeliveryStatusFrm

#Region " Properties "
    ''' <summary>
    ''' -1 marks an unsaved record. BindDataRow skips the fetch for it, and Save sends it as
    ''' StatusId.
    ''' </summary>
    Public _RecordId As Integer = -1
#End Region

#Region " Controls "
    ''' <summary>
    ''' InitializeControls hands this to the details bar, so it must be assigned before the form
    ''' loads.
    ''' </summary>
    Public lControl As ListCtl
#End Region

#Region " Constractor "
    Sub New()
        MyBase.New()
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
    End Sub
    Private Sub LocalizeMe()
        SetRes(tabGeneral, "General", "")
        SetRes(lblName, "Name", ":")
        SetRes(lblColor, "Color", ":")
        SetRes(lblSortNo, "SortNo", ":")
    End Sub
#End Region

#Region " Methods Misc "
    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            ddlImage.FillLookup(Model.Common.LookupTypeEnum.StatusImages, False, True, "", True, -1, -1, "")
            SetReqField(txtName)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
#End Region

#Region " DataBinding "
    Private Sub BindDataRow()
        Try
            If Not _RecordId = -1 Then
                Dim r As DeliveryStatus = Nothing
                Using p As New WCFReference.WCFServiceProvider
                    r = p.channel.DeliveryStatusRow(_RecordId)
                End Using
                If Not r Is Nothing Then
                    With r
                        txtName.Text = .StatusName
                        ' The color is stored as an ARGB integer, and Save writes it back with
                        ' ToArgb, so the value round-trips.
                        txtColor.Color = Color.FromArgb(.StatusColor)
                        txtSortNo.EditValue = .SortNo
                        ddlImage.EditValue = .ImageIndex
                        DetailsBarCtl1.RecordInfo = .RecordInfo
                        Me.Text = .StatusName
                    End With
                End If
            Else
                Me.Text = PublicMdl.Res.GetRes("[New]", "")
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then
                Return False
            End If

            Dim ct As New DeliveryStatus
            ct.StatusId = _RecordId
            ct.StatusName = txtName.Text
            ct.StatusColor = txtColor.Color.ToArgb
            ct.ImageIndex = CInt(ddlImage.EditValue)
            ct.SortNo = CInt(txtSortNo.EditValue)

            Using c As New WCFReference.WCFServiceProvider
                ' The returned id replaces -1, so the form now refers to the saved record.
                _RecordId = c.channel.DeliveryStatusSave(ct, PublicMdl.CurrentUser.UserId)
            End Using

            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Function
#End Region

#Region " Methods Validate "
    Private Function IsValidForm() As Boolean
        'General Validation
        err.ClearErrors()
        If txtName.Text = "" Then
            err.SetError(txtName, PublicMdl.Res.GetRes("RequiredField", ""))
        End If

        ' Only an empty name makes the form invalid.
        Return Not err.HasErrors
    End Function
#End Region

#Region " Event Handlers "
    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Reset clears just the id, name and caption. Color, sort number and image keep their
        ' values for the next new record.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub
    Private Sub Reset()
        _RecordId = -1
        txtName.Text = ""
        Me.Text = PublicMdl.Res.GetRes("[New]", "")
    End Sub
#End Region

End Class

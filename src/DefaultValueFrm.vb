''' <summary>
''' Edits one default-value record in a details form. On load it hands the list control to the
''' details bar, fills the type lookup and loads the record for `_RecordId` from the WCF service; an
''' id of -1 only sets the "[New]" caption. Saving validates the text and type, sends them with the
''' current company and user, and keeps the id the service returns. The details bar's record-change
''' and save events update that shared id, and save-and-new sets it back to -1.
''' </summary>
Public Class DefaultValueFrm
    ''' <summary>
    ''' -1 marks a new record: BindDataRow then sets only the caption, and Save sends -1 as
    ''' DefaultValueId.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()

        'RTL
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub

    Private Sub LocalizeMe()

        'tabs
        tabGeneral.SetRes("General", "")

        'General lblRes
        lblType.SetRes("Type", ":")

    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            'Combos
            ddlType.FillLookup(Model.Common.LookupTypeEnum.DefaultValue, False, "", True, True, -1, -1, "")

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim DefaultValue As Model.Common.DefaultValue = Nothing
                Using dsp As New WCFReference.WCFServiceProvider
                    DefaultValue = dsp.channel.DefaultValueRow(_RecordId, -1, -1)
                End Using
                ' When the service returns Nothing, the fields and caption keep whatever they
                ' showed before.
                If DefaultValue IsNot Nothing Then
                    With DefaultValue
                        txtDefaultValue.Text = .DefaultValueText
                        ddlType.EditValue = .DefaultTypeId
                        DetailsBarCtl1.RecordInfo = .RecordInfo
                        Me.Text = .DefaultTypeName
                    End With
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
            ' Failed validation returns False before any service call, so the form keeps its
            ' values and error marks.
            If IsValidForm() = False Then
                Return False
            End If

            Dim item = New Model.Common.DefaultValue
            With item
                .DefaultValueId = _RecordId
                .CompanyId = CurrentUser.CurrentCompany.CompanyId
                .DefaultValueText = txtDefaultValue.Text
                ' IsValidForm has already rejected Nothing, DBNull and empty values here.
                .DefaultTypeId = CInt(ddlType.EditValue)
            End With

            Using msg As New WCFReference.WCFServiceProvider
                ' Keeping the returned id means a later save from this form sends that id instead
                ' of -1.
                _RecordId = msg.channel.DefaultValueSave(item, CurrentUser.UserId)
            End Using

            Return True

        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean

        err.ClearErrors()

        If txtDefaultValue.Text = "" Then
            err.SetError(txtDefaultValue, Res.GetRes("RequiredField", ""))
        End If

        ' Both checks run before returning, so an empty text box and an empty type are flagged
        ' together.
        If ddlType.EditValue Is Nothing OrElse IsDBNull(ddlType.EditValue) OrElse ddlType.EditValue.ToString() = "" Then
            err.SetError(ddlType, Res.GetRes("RequiredField", ""))
        End If

        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        InitializeControls()
        ' The lookup is filled first, so BindDataRow sets EditValue on a filled combo.
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Reset runs only when the save succeeded and the details bar asked for save-and-new.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    Private Sub Reset()
        ' Only the id and caption change; the text box and type combo keep the saved values.
        _RecordId = -1
        Me.Text = Res.GetRes("[New]", "")
    End Sub
End Class

' Provides a details form for creating and editing a signatory record through a WCF service,
' covering names and positions in two forms, underline and order flags, ID number, nationality and
' signature image. On load it sets up the details bar, required fields and the nationality lookup,
' then fetches the row for _RecordId. Save validates the four text fields, builds a Signatory from
' the controls and stores the id the service returns in _RecordId. Edits to the names, positions
' or checkboxes redraw a live preview of the signatory block.
Imports DevExpress.XtraEditors
Imports LORSAZO.WCFReference
Imports LORSAZO.Model
Imports LORSAZO.Model.HR
Imports LORSAZO.Model.Common

Public Class SignatoryFrm
    ''' <summary>
    ''' -1 marks a new, unsaved record: BindDataRow skips the service fetch for it, and Save sends
    ''' -1 as the id.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    ''' <summary>
    ''' Both fonts are shared and created once, so FormatSample only swaps references instead of
    ''' building a new Font on every keystroke.
    ''' </summary>
    Private Shared ReadOnly SampleUnderlinedFont As New Font("Arial", 11, FontStyle.Bold Or FontStyle.Underline)
    Private Shared ReadOnly SampleNormalFont As New Font("Arial", 11, FontStyle.Bold)

    Sub New()
        MyBase.New()
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        SetRTL(Me.tabGeneral)
    End Sub
    Private Sub LocalizeMe()
        SetRes(Me.tabGeneral, "General", "")
        SetRes(Me.lblAltName, "AltName", ":")
        SetRes(Me.lblAltPosition, "AltPosition", ":")
        SetRes(Me.lblName, "Name", ":")
        SetRes(Me.lblPosition, "Position", ":")
    End Sub

#Region "Details form"
    Private Sub InitializeControls()
        Try
            ' The list control is handed to the bar before LoadControl so the bar has it while
            ' loading the current record.
            DetailsBarCtl1.CurrentListControl = Me.lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            SetReqField(txtName)
            SetReqField(txtAltName)
            SetReqField(txtPosition)
            SetReqField(txtAltPosition)
            FillLookup(ddlNationality, Common.LookupTypeEnum.Country, False, "", True, True, -1, -1, "")
            ' The default nationality is the current company's country. BindDataRow runs after
            ' this and overwrites it for an existing record.
            ddlNationality.EditValue = PublicMdl.CurrentUser.CurrentCompany.CountryId
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim spcRow As Signatory = Nothing
                Using prvdr As New WCFServiceProvider
                    ' The provider is disposed by Using right after this single call.
                    spcRow = prvdr.channel.SignatoryRow(_RecordId)
                End Using
                ' If the service returns Nothing, the controls keep whatever values they already
                ' held.
                If Not spcRow Is Nothing Then
                    Me.txtName.Text = spcRow.SignatoryName
                    Me.txtAltName.Text = spcRow.SignatoryAltName
                    Me.chkNameUnderlined.Checked = spcRow.NameUnderlined
                    Me.txtPosition.Text = spcRow.PositionName
                    Me.txtAltPosition.Text = spcRow.AltPositionName
                    Me.chkPositionUnderlined.Checked = spcRow.PositionUnderlined
                    Me.chkIsReversed.Checked = spcRow.IsReversed
                    Me.txtIdNumber.Text = spcRow.IdNumber
                    Me.ddlNationality.EditValue = spcRow.NationalityId
                    Me.imgSignature.Photo = spcRow.SignatureImage
                    DetailsBarCtl1.RecordInfo = spcRow.RecordInfo
                    Me.Text = spcRow.SignatoryName
                    ' The change handlers already fired while the fields above were filled in one
                    ' by one, with partly loaded values. This final call renders the preview from
                    ' the complete record.
                    FormatSample()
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
            If Not IsValidForm() Then Return False

            Dim row As New Model.HR.Signatory
            row.SignatoryId = _RecordId
            row.CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId
            row.SignatoryName = Me.txtName.Text
            row.SignatoryAltName = Me.txtAltName.Text
            row.NameUnderlined = Me.chkNameUnderlined.Checked
            row.PositionName = Me.txtPosition.Text
            row.AltPositionName = Me.txtAltPosition.Text
            row.PositionUnderlined = Me.chkPositionUnderlined.Checked
            row.IsReversed = Me.chkIsReversed.Checked
            row.IdNumber = Me.txtIdNumber.Text
            row.NationalityId = EditValueInt(ddlNationality)
            row.SignatureImage = Me.imgSignature.Photo

            Using prvdr As New WCFServiceProvider
                ' The service returns the saved id. For a new row it replaces -1, so a later save
                ' updates this record instead of inserting another.
                _RecordId = prvdr.channel.SignatorySave(row, PublicMdl.CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        ' Old errors are cleared first so fixed fields lose their marks. All four checks then run,
        ' so every empty field is flagged, not just the first.
        err.ClearErrors()
        If txtName.Text = "" Then err.SetError(txtName, PublicMdl.Res.GetRes("RequiredField", ""))
        If txtAltName.Text = "" Then err.SetError(txtAltName, PublicMdl.Res.GetRes("RequiredField", ""))
        If txtPosition.Text = "" Then err.SetError(txtPosition, PublicMdl.Res.GetRes("RequiredField", ""))
        If txtAltPosition.Text = "" Then err.SetError(txtAltPosition, PublicMdl.Res.GetRes("RequiredField", ""))
        Return Not err.HasErrors
    End Function
#End Region

#Region "Events"
    Private Sub DetailsFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As LORSAZO.SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Reset clears only the id and title while the controls keep their values. The next save
        ' therefore inserts a new record prefilled from the previous one.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub
    Private Sub Reset()
        _RecordId = -1
        Me.Text = PublicMdl.Res.GetRes("[New]", "")
    End Sub
    Private Sub txtName_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtName.EditValueChanged, txtAltName.EditValueChanged, txtPosition.EditValueChanged, txtAltPosition.EditValueChanged, chkNameUnderlined.CheckedChanged, chkPositionUnderlined.CheckedChanged, chkIsReversed.CheckedChanged
        FormatSample()
    End Sub
    Private Sub FormatSample()
        ' For example, name "Ali" with an empty alternate gives "Ali / ", and the Replace below
        ' turns it into "Ali". Replace removes every " / ", including one typed inside a name.
        Dim sampleName As String = txtName.Text + " / " + txtAltName.Text
        Dim samplePosition As String = txtPosition.Text + " / " + txtAltPosition.Text

        If txtName.Text = "" OrElse txtAltName.Text = "" Then
            sampleName = sampleName.Replace(" / ", "")
        End If
        If txtPosition.Text = "" OrElse txtAltPosition.Text = "" Then
            samplePosition = samplePosition.Replace(" / ", "")
        End If

        ' The normal font is applied first so that unchecking an underline box restores it.
        lblSampleName.Font = SampleNormalFont
        lblSamplePosition.Font = SampleNormalFont

        lblSampleName.Text = sampleName
        lblSamplePosition.Text = samplePosition

        If chkNameUnderlined.Checked Then lblSampleName.Font = SampleUnderlinedFont
        If chkPositionUnderlined.Checked Then lblSamplePosition.Font = SampleUnderlinedFont

        Dim topCasePoint As New Point(0, 0)
        ' There are two slots 34 pixels apart, and IsReversed decides whether the name or the
        ' position label takes the top one.
        Dim lowerCasePoint As New Point(0, 34)
        If Not chkIsReversed.Checked Then
            lblSampleName.Location = topCasePoint
            lblSamplePosition.Location = lowerCasePoint
        Else
            lblSampleName.Location = lowerCasePoint
            lblSamplePosition.Location = topCasePoint
        End If
    End Sub
#End Region
End Class

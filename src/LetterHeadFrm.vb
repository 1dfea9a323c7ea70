''' <summary>
''' Edits one letter-head layout record: its type, its linked report, and the show flags and
''' positions for the logo, title, footer, printed-on text, page number and signature. On Load,
''' InitializeControls wires DetailsBarCtl1 and fills the lookups, then BindDataRow fetches the row
''' for _RecordId through the WCF service and copies it into the controls. Save copies the controls
''' back into a new LetterHead object and keeps the id the service returns. IsLoading is the shared
''' gate that stays True through every bind, so the type-change logic cannot overwrite loaded flags.
''' The CheckedChanged handlers of the Show boxes set read-only states and panel visibility.
''' </summary>
Public Class LetterHeadFrm
    ''' <summary>
    ''' Id of the record being edited; -1 marks an unsaved form, which BindDataRow titles "[New]"
    ''' and Save sends as LetterHeadId.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Optional list the form was opened from; when it is Nothing, InitializeControls hides Save
    ''' and New and locks the report choice.
    ''' </summary>
    Public lControl As ListCtl
    ''' <summary>
    ''' Starts True so the binds run by Load, before it is cleared, are treated as loads too.
    ''' </summary>
    Dim IsLoading As Boolean = True


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Runs after InitializeComponent because tabGeneral must already exist to receive its
        ' localized text.
        LocalizeMe()
        ' Add any initialization after the InitializeComponent() call.
        SetRTL(Me)
        SetRTL(tabGeneral)
    End Sub
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
    End Sub
    Private Sub InitializeControls()
        Try

            ' The list control is handed over before LoadControl, so the bar already has it when
            ' it loads the record.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            If lControl Is Nothing Then
                DetailsBarCtl1.btnSaveNew.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                ddlReport.ReadOnly = True
            End If

            ' Both lookups are filled here, before BindDataRow assigns their EditValue, so the
            ' values go into lists that already hold items.
            rdoLetterHeadType.FillLookup(Model.Common.LookupTypeEnum.LetterHeadType, False, "", True)
            ddlReport.FillLookup(Model.Common.LookupTypeEnum.Reports, False, "", True, False, _RecordId, -1, "")
        Catch ex As Exception
            ' A failure here is shown to the user and the form stays open with whatever was set
            ' up.
            SMessage.Show(ex, "")

        End Try



    End Sub

    ''' <summary>
    ''' Copies one fetched row into every editor. Setting the Show check boxes fires their
    ''' CheckedChanged handlers when a value changes, so read-only states and panels follow the
    ''' stored flags.
    ''' </summary>
    Private Sub BindDataRow()

        Try
            If _RecordId <> -1 Then
                Dim LetterHead As Model.Common.LetterHead
                Using svc As New WCFReference.WCFServiceProvider
                    LetterHead = svc.channel.LetterHeadRow(_RecordId)
                End Using
                ' If the service returns Nothing, the controls and the title keep their earlier
                ' values.
                If Not LetterHead Is Nothing Then

                    rdoLetterHeadType.EditValue = LetterHead.LetterHeadTypeId
                    ddlReport.EditValue = LetterHead.ReportId
                    txtPageHeaderHeight.Value = LetterHead.PageHeaderHeight

                    chkShowLogo.Checked = LetterHead.ShowLogo
                    txtLogoLeft.Value = LetterHead.LogoLeft
                    txtLogoTop.Value = LetterHead.LogoTop
                    txtLogoHeight.Value = LetterHead.LogoHeight
                    txtLogoWidth.Value = LetterHead.LogoWidth
                    chkShowTitle.Checked = LetterHead.ShowTitle
                    txtTitleLeft.Value = LetterHead.TitleLeft
                    txtTitleTop.Value = LetterHead.TitleTop

                    chkShowPageFooter.Checked = LetterHead.ShowPageFooter
                    txtPageFooterHeight.Value = LetterHead.PageFooterHeight
                    chkShowPrintedOn.Checked = LetterHead.ShowPrintedOn
                    txtPrintedOnLeft.Value = LetterHead.PrintedOnLeft
                    txtPrintedOnTop.Value = LetterHead.PrintedOnTop

                    chkShowPageNo.Checked = LetterHead.ShowPageNo
                    txtPageNoLeft.Value = LetterHead.PageNoLeft
                    txtPageNoTop.Value = LetterHead.PageNoTop

                    chkShowSignature.Checked = LetterHead.ShowSignature
                    txtSignatureLeft.Value = LetterHead.SignatureLeft
                    txtSignatureTop.Value = LetterHead.SignatureTop

                    ' Called after all fields are set; IsLoading is True here, so the Show flags stay
                    ' as loaded.
                    CustomizeControls()
                    DetailsBarCtl1.RecordInfo = LetterHead.RecordInfo

                    Text = LetterHead.ReportName

                End If
            Else
                ' A new record keeps the designer values in every field.
                Text = Res.GetRes("[New]", "")
            End If

        Catch ex As Exception
            SMessage.Show(ex, "")

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when validation passes and the service call completes. The DetailsBarCtl1
    ''' Save handler uses the result to decide on Save and New.
    ''' </summary>
    Private Function Save() As Boolean
        ' The result stays False unless the final assignment after the service call is reached.
        Save = False
        Try
            If Not IsValidForm() Then
                Return False
            End If
            Dim oLetterHead As New Model.Common.LetterHead
            oLetterHead.LetterHeadId = _RecordId
            ' The company comes from the signed-in user, never from a control.
            oLetterHead.CompanyId = CurrentUser.CurrentCompany.CompanyId
            oLetterHead.LetterHeadTypeId = rdoLetterHeadType.EditValue
            oLetterHead.ReportId = ddlReport.EditValue
            oLetterHead.PageHeaderHeight = txtPageHeaderHeight.Value

            oLetterHead.ShowLogo = chkShowLogo.Checked
            oLetterHead.LogoLeft = txtLogoLeft.Value
            oLetterHead.LogoTop = txtLogoTop.Value
            oLetterHead.LogoHeight = txtLogoHeight.Value
            oLetterHead.LogoWidth = txtLogoWidth.Value
            oLetterHead.ShowTitle = chkShowTitle.Checked
            oLetterHead.TitleLeft = txtTitleLeft.Value
            oLetterHead.TitleTop = txtTitleTop.Value

            oLetterHead.ShowPageFooter = chkShowPageFooter.Checked
            oLetterHead.PageFooterHeight = txtPageFooterHeight.Value
            oLetterHead.ShowPrintedOn = chkShowPrintedOn.Checked
            oLetterHead.PrintedOnLeft = txtPrintedOnLeft.Value
            oLetterHead.PrintedOnTop = txtPrintedOnTop.Value

            oLetterHead.ShowPageNo = chkShowPageNo.Checked
            oLetterHead.PageNoLeft = txtPageNoLeft.Value
            oLetterHead.PageNoTop = txtPageNoTop.Value

            oLetterHead.ShowSignature = chkShowSignature.Checked
            oLetterHead.SignatureLeft = txtSignatureLeft.Value
            oLetterHead.SignatureTop = txtSignatureTop.Value

            Using svc As New WCFReference.WCFServiceProvider
                ' Storing the returned id makes the next Save send that id rather than -1.
                _RecordId = svc.channel.LetterHeadSave(oLetterHead, CurrentUser.UserId)

            End Using

            Save = True
        Catch ex As Exception
            SMessage.Show(ex, "")
            ' Any failure in building or sending the record ends up here, so the caller sees
            ' False.
            Save = False
        End Try
    End Function

    ''' <summary>
    ''' Clears the marks left by an earlier attempt before the check, so HasErrors reflects only
    ''' this call.
    ''' </summary>
    Private Function IsValidForm() As Boolean
        err.ClearErrors()

        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        ' Binding runs with IsLoading still True from its initial value, so CustomizeControls
        ' leaves the loaded flags alone.
        BindDataRow()
        ' From here on, a user's change of type runs CustomizeControls.
        IsLoading = False
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        ' The gate is raised around the bind for the same reason as in Load. BindDataRow catches
        ' its own errors, so the next line always resets it.
        IsLoading = True
        BindDataRow()
        IsLoading = False
    End Sub

    ''' <summary>
    ''' e is ByRef, so the Succeded value set here goes back to the bar.
    ''' </summary>
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Both conditions must hold. A failed save with Save and New requested leaves the form as
        ' it was.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    ''' <summary>
    ''' Only the id and the title change. The field values stay, so the next Save sends them with
    ''' LetterHeadId -1.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        Text = Res.GetRes("[New]", "")
    End Sub

    ''' <summary>
    ''' Fires both for user picks and for BindDataRow's assignment. CustomizeControls separates the
    ''' two through IsLoading.
    ''' </summary>
    Private Sub rdoLetterHeadType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLetterHeadType.SelectedIndexChanged
        CustomizeControls()

    End Sub
    ''' <summary>
    ''' Runs only outside record loads, so it never overrides the loaded Show flags. Type 1
    ''' clears and locks the Show boxes, types 2 to 4 tick and unlock all
    ''' of them. Any other value, including no selection, leaves the controls as they are.
    ''' </summary>
    Private Sub CustomizeControls()
        ' BindDataRow sets rdoLetterHeadType during every load, which raises
        ' SelectedIndexChanged. This gate keeps each bind from replacing the stored Show
        ' flags.
        If Not IsLoading Then
            Dim TypeId As Integer = rdoLetterHeadType.EditValue
            Select Case TypeId
                Case 1 ' As Designed
                    txtPageHeaderHeight.ReadOnly = True
                    ' Each Checked change fires that box's CheckedChanged handler. For example,
                    ' unticking Show Logo makes the four logo boxes read-only and hides pnlLogo.
                    ' chkShowSignature is not touched by either case.
                    chkShowLogo.Checked = False
                    chkShowPageFooter.Checked = False
                    chkShowPageNo.Checked = False
                    chkShowPrintedOn.Checked = False
                    chkShowTitle.Checked = False
                    chkShowLogo.Enabled = False
                    chkShowPageFooter.Enabled = False
                    chkShowPageNo.Enabled = False
                    chkShowPrintedOn.Enabled = False
                    chkShowTitle.Enabled = False

                Case 2, 3, 4 ' Logo Only - Print Letter Head - Pre-Printed
                    txtPageHeaderHeight.ReadOnly = False
                    chkShowLogo.Checked = True
                    chkShowPageFooter.Checked = True
                    chkShowPageNo.Checked = True
                    chkShowPrintedOn.Checked = True
                    chkShowTitle.Checked = True
                    chkShowLogo.Enabled = True
                    chkShowPageFooter.Enabled = True
                    chkShowPageNo.Enabled = True
                    chkShowPrintedOn.Enabled = True
                    chkShowTitle.Enabled = True
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Fills position and size values for the given type without calling CustomizeControls. Any
    ''' value other than 1 to 4 changes nothing. Type 1 zeroes the numbers but leaves chkShowLogo as
    ''' it is.
    ''' </summary>
    Private Sub SetDefaultValues(ByVal TypeId As Integer)
        Select Case TypeId
            Case 1 'As Designed
                Me.txtLogoHeight.Value = 0
                Me.txtLogoLeft.Value = 0
                Me.txtLogoTop.Value = 0
                Me.txtLogoWidth.Value = 0
                Me.txtPageFooterHeight.Value = 0
                Me.txtPageHeaderHeight.Value = 0
                Me.txtPageNoLeft.Value = 0
                Me.txtPageNoTop.Value = 0
                Me.txtPrintedOnLeft.Value = 0
                Me.txtPrintedOnTop.Value = 0
                Me.txtTitleLeft.Value = 0
                Me.txtTitleTop.Value = 0

            Case 2 'Logo Only
                ' Ticking Show Logo here fires its handler, which unlocks the logo boxes that
                ' receive the values below.
                chkShowLogo.Checked = True
                Me.txtLogoHeight.Value = 2
                Me.txtLogoLeft.Value = 15
                Me.txtLogoTop.Value = 0
                Me.txtLogoWidth.Value = 4
                Me.txtPageFooterHeight.Value = 0.5
                Me.txtPageHeaderHeight.Value = 1.5
                Me.txtPageNoLeft.Value = 15
                Me.txtPageNoTop.Value = 0
                Me.txtPrintedOnLeft.Value = 0
                Me.txtPrintedOnTop.Value = 0
                Me.txtTitleLeft.Value = 0
                Me.txtTitleTop.Value = 0
            Case 3 'Print Letter Head
                chkShowLogo.Checked = False
                Me.txtLogoHeight.Value = 0
                Me.txtLogoLeft.Value = 0
                Me.txtLogoTop.Value = 0
                Me.txtLogoWidth.Value = 0
                Me.txtPageFooterHeight.Value = 2.5
                Me.txtPageHeaderHeight.Value = 2
                Me.txtPageNoLeft.Value = 15
                Me.txtPageNoTop.Value = 0
                Me.txtPrintedOnLeft.Value = 0
                Me.txtPrintedOnTop.Value = 0
                Me.txtTitleLeft.Value = 0
                Me.txtTitleTop.Value = 0
            ' Type 4 differs from type 3 only in the page header height: 3 instead of 2.
            Case 4 ' Pre-Printed
                chkShowLogo.Checked = False
                Me.txtLogoHeight.Value = 0
                Me.txtLogoLeft.Value = 0
                Me.txtLogoTop.Value = 0
                Me.txtLogoWidth.Value = 0
                Me.txtPageFooterHeight.Value = 2.5
                Me.txtPageHeaderHeight.Value = 3
                Me.txtPageNoLeft.Value = 15
                Me.txtPageNoTop.Value = 0
                Me.txtPrintedOnLeft.Value = 0
                Me.txtPrintedOnTop.Value = 0
                Me.txtTitleLeft.Value = 0
                Me.txtTitleTop.Value = 0
        End Select

    End Sub

    ''' <summary>
    ''' Each Show handler follows one pattern: the box's position or size fields become read-only
    ''' when it is unticked, and its panel is shown only when it is ticked.
    ''' </summary>
    Private Sub chkShowPageFooter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowPageFooter.CheckedChanged
        txtPageFooterHeight.ReadOnly = Not chkShowPageFooter.Checked
        pnlFooter.Visible = chkShowPageFooter.Checked
    End Sub

    Private Sub chkShowPrintedOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowPrintedOn.CheckedChanged
        txtPrintedOnLeft.ReadOnly = Not chkShowPrintedOn.Checked
        txtPrintedOnTop.ReadOnly = Not chkShowPrintedOn.Checked
        pnlPrintedOn.Visible = chkShowPrintedOn.Checked
    End Sub

    Private Sub chkShowPageNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowPageNo.CheckedChanged
        txtPageNoLeft.ReadOnly = Not chkShowPageNo.Checked
        txtPageNoTop.ReadOnly = Not chkShowPageNo.Checked
        pnlPageNo.Visible = chkShowPageNo.Checked
    End Sub

    Private Sub chkShowTitle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowTitle.CheckedChanged
        txtTitleLeft.ReadOnly = Not chkShowTitle.Checked
        txtTitleTop.ReadOnly = Not chkShowTitle.Checked
        pnlTitle.Visible = chkShowTitle.Checked
    End Sub
    Private Sub chkShowLogo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowLogo.CheckedChanged
        txtLogoHeight.ReadOnly = Not chkShowLogo.Checked
        txtLogoWidth.ReadOnly = Not chkShowLogo.Checked
        txtLogoTop.ReadOnly = Not chkShowLogo.Checked
        txtLogoLeft.ReadOnly = Not chkShowLogo.Checked
        pnlLogo.Visible = chkShowLogo.Checked
    End Sub
    ''' <summary>
    ''' Uses whatever type is selected at the moment of the click.
    ''' </summary>
    Private Sub btnDefaultValues_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultValues.Click
        SetDefaultValues(rdoLetterHeadType.EditValue)
    End Sub

    ''' <summary>
    ''' Only the panel follows this box. The signature position fields stay editable either way.
    ''' </summary>
    Private Sub chkShowSignature_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowSignature.CheckedChanged
        pnlShowSignature.Visible = chkShowSignature.Checked
    End Sub
End Class

''' <summary>
''' Edit form for one HR form type record, which it loads from and saves to the WCF service. The
''' caller sets _RecordId and lControl before the form loads; -1 means a new record. On Load the
''' details bar is wired to the list and the record, then the controls are filled from the service.
''' Choosing another record on the bar rebinds the form, and the bar's Save event copies the
''' controls into a model, sends it to the service and closes the dialog with OK on success.
''' </summary>
Public Class HRFormTypeFrm
    ''' <summary>
    ''' Holds -1 until a save returns the stored id, so later saves send the real TypeId.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Handed to the details bar in InitializeControls, so it must be set before the form loads.
    ''' </summary>
    Public lControl As ListCtl
    Public Sub New()
        InitializeComponent()
        LocalizeMe()

        Me.SetRTL()
        Me.tabGeneral.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        Me.tabGeneral.SetRes("General", "")
    End Sub
    Private Sub InitializeControls()
        Try

            ' The list name and list control are set before LoadControl, which gets the record id.
            DetailsBarCtl1.ListName = "hrFormType"
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub BindDataRow()
        Try
            If (_RecordId <> -1) Then
                Dim data As LORSAZO.Model.HR.HRFormType = Nothing
                Using channel As New WCFReference.WCFServiceProvider

                    data = channel.channel.HRFormTypeRow(_RecordId)
                End Using
                ' When the service returns Nothing, the controls and the title are cleared.
                If Not data Is Nothing Then
                    txtAltTypeName.Text = data.AltTypeName
                    txtGroupName.Text = data.GroupName
                    txtGroupSortNo.Value = data.GroupSortNo
                    txtReportName.Text = data.ReportName
                    txtSortNo.Value = data.SortNo
                    txtTypeName.Text = data.TypeName

                    chkAllowPortalRequest.Checked = data.AllowPortalRequest
                    chkWithLanguage.Checked = data.WithLanguage
                    chkWithSalary.Checked = data.WithSalary

                    DetailsBarCtl1.RecordInfo = data.RecordInfo
                    Me.Text = data.TypeName
                Else
                    txtAltTypeName.Text = String.Empty
                    txtGroupName.Text = String.Empty
                    txtGroupSortNo.Value = 0
                    txtReportName.Text = String.Empty
                    txtSortNo.Value = 0
                    txtTypeName.Text = String.Empty

                    chkAllowPortalRequest.Checked = False
                    chkWithLanguage.Checked = False
                    chkWithSalary.Checked = False

                    Me.Text = String.Empty
                End If
            Else
                ' Only a new record (id -1) gets the localized "[New]" title; no service call is
                ' made.
                Me.Text = Res.GetRes("[New]", "")
            End If
            ' Applied on every branch, so "Leave" becomes "HR Form Type: Leave".
            Me.Text = "HR Form Type" & ": " & Me.Text
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then
                Return False
            End If

            Dim data As LORSAZO.Model.HR.HRFormType = New Model.HR.HRFormType()
            ' For a new record this sends -1.
            data.TypeId = _RecordId

            data.AltTypeName = txtAltTypeName.Text
            data.GroupName = txtGroupName.Text
            data.GroupSortNo = txtGroupSortNo.Value
            data.ReportName = txtReportName.Text
            data.SortNo = txtSortNo.Value
            data.TypeName = txtTypeName.Text

            data.AllowPortalRequest = chkAllowPortalRequest.Checked
            data.WithLanguage = chkWithLanguage.Checked
            data.WithSalary = chkWithSalary.Checked

            Using channel As New WCFReference.WCFServiceProvider
                ' The id returned by the service replaces _RecordId.
                _RecordId = channel.channel.HRFormTypeSave(data, PublicMdl.CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            ' On an exception the error is shown and False is returned, so DialogResult stays
            ' unset.
            Return False
        End Try
    End Function
    Private Function IsValidForm() As Boolean
        Me.err.ClearErrors()
        Return Not Me.err.HasErrors
    End Function
    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The bar is wired before BindDataRow assigns its RecordInfo.
        InitializeControls()
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId

        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        ' The bar reads Succeded back through the ByRef argument.
        e.Succeded = Save()
        If e.Succeded Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub
    Private Sub Reset()
        Me.Text = Res.GetRes("[New]", "")

    End Sub
End Class

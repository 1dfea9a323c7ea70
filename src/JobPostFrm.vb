' Edit form for one job post, loaded from and saved through a WCF service channel. On load it sets
' up the details bar and the date pickers, then shows the record named by _RecordId, where -1
' means a new, unsaved post. Saving checks the title, builds a JobPost from the controls and keeps
' the id the service returns in _RecordId. The details bar handles switching records and
' save-and-new, and two links open portal pages for the company or this post's GUID.
Imports LORSAZO.Model.HR

Public Class JobPostFrm
    ''' <summary>
    ''' -1 marks a new post, and BindDataRow, Save and Reset all test or set this value.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Passed to the details bar in InitializeControls before it loads the record.
    ''' </summary>
    Public lControl As ListCtl
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")

        lblTitle.SetRes("Title", ":")
    End Sub
    Private Sub InitializeControls()
        Try

            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            txtJobPostTitle.SetReqField()
            dtpFrom.FormatAsDate()
            dtpTo.FormatAsDate()

            ' These are defaults, such as today and today plus 10 days. For an existing post,
            ' BindDataRow runs afterward and replaces them with the stored dates.
            dtpFrom.DateTime = Today
            dtpTo.DateTime = Today.AddDays(10)
            If _RecordId = -1 Then
                ' A new post gets a 10-character upper-case code. The dashes are removed from a
                ' new GUID's 32 hex digits, and the first 10 are kept. Reset repeats this.
                txtGUID.Text = Guid.NewGuid.ToString.Replace("-", "").Substring(0, 10).ToUpper
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim obj As JobPost = Nothing

                Using _WCF As New WCFReference.WCFServiceProvider
                    obj = _WCF.channel.JobPostRow(_RecordId, "")
                End Using
                ' If nothing comes back, the controls keep their current values.
                If obj IsNot Nothing Then
                    txtGUID.Text = obj.JobPostGUID
                    chkIsActive.Checked = obj.IsActive
                    dtpFrom.EditValue = obj.FromDate
                    dtpTo.EditValue = obj.ToDate

                    txtJobPostTitle.Text = obj.JobPostTitle
                    txtDescription.SetHTMLText(obj.JobPostDescription)

                    txtAltJobPostTitle.Text = obj.AltJobPostTitle
                    txtAltDescription.SetHTMLText(obj.AltJobPostDescription)

                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = obj.JobPostTitle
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

            ' Returning False reports the save as failed, so the Save handler does not run Reset.
            If IsValidForm() = False Then
                Save = False
                Exit Function
            End If

            Dim obj As New JobPost
            ' A new post sends -1, and the id returned below replaces it.
            obj.JobPostId = _RecordId
            obj.JobPostGUID = txtGUID.Text
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.IsActive = chkIsActive.Checked
            obj.FromDate = CDate(dtpFrom.EditValue)
            obj.ToDate = CDate(dtpTo.EditValue)
            obj.JobPostTitle = txtJobPostTitle.Text
            obj.JobPostDescription = txtDescription.GetHTMLText
            obj.AltJobPostTitle = txtAltJobPostTitle.Text
            obj.AltJobPostDescription = txtAltDescription.GetHTMLText

            Using _WCF As New WCFReference.WCFServiceProvider
                _RecordId = _WCF.channel.JobPostSave(obj, CurrentUser.UserId)
            End Using

            Save = True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Save = False
        End Try
    End Function
    Private Function IsValidForm() As Boolean
        err.ClearErrors()

        ' The title is the only required field, and the error provider flags it beside the box.
        If txtJobPostTitle.Text = "" Then
            err.SetError(txtJobPostTitle, Res.GetRes("RequiredField", ""))
        End If

        IsValidForm = Not err.HasErrors
    End Function
    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Defaults must be set first so that the bound record's values can overwrite them.
        InitializeControls()
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Clears the form for a new post only after a successful save-and-new.
        If e.Succeded = True And e.SaveAndNew = True Then
            Reset()
        End If
    End Sub
    ''' <summary>
    ''' Only the id, code and caption are reset, so the other fields keep the last post's values.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        txtGUID.Text = Guid.NewGuid.ToString.Replace("-", "").Substring(0, 10).ToUpper
        Me.Text = Res.GetRes("[New]", "")
    End Sub

    Private Sub lnkAllJobPosts_Click(sender As Object, e As EventArgs) Handles lnkAllJobPosts.Click
        ' Opens the company's public job list from the portal.
        System.Diagnostics.Process.Start(String.Format("{0}/JobPosts/{1}", GetPortalURL(), CurrentUser.CurrentCompany.PublicGUID))
    End Sub

    Private Sub lnkJobPostApply_Click(sender As Object, e As EventArgs) Handles lnkJobPostApply.Click
        System.Diagnostics.Process.Start(String.Format("{0}/JobPostApply/{1}", GetPortalURL(), txtGUID.Text))
    End Sub
End Class

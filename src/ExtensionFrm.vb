''' <summary>
''' Shows, edits and saves one extension record through a WCF service, with _RecordId as the shared
''' state: -1 means a new record. On load the details bar is wired to lControl and told the current
''' id, and then the text boxes are filled from the service. Picking another record in the bar sets
''' _RecordId and refills the form. Saving requires both required boxes to be filled and stores the
''' id the service returns.
''' </summary>
Public Class ExtensionFrm
    ''' <summary>
    ''' With -1, BindDataRow fetches nothing and only sets the caption to [New]; Save sends -1 as
    ''' ExtensionId.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Must be assigned before the form loads, because InitializeControls passes it to the details
    ''' bar only once, at load.
    ''' </summary>
    Public lControl As ListCtl
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL

        ' Add any initialization after the InitializeComponent() call.
        tabGeneral.SetRTL
    End Sub
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        lblGroupName.SetRes("GroupName", ":")
        lblName.SetRes("Name", ":")
    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            txtName.SetReqField()
            txtGroupName.SetReqField()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim drRecord As LORSAZO.Model.HR.Extension = Nothing

                Using dbMan As New WCFReference.WCFServiceProvider
                    drRecord = dbMan.channel.ExtensionRow(_RecordId)
                End Using

                ' When the service returns Nothing, the boxes and caption keep whatever they
                ' showed before.
                If drRecord IsNot Nothing Then
                    With drRecord
                        txtName.Text = .ExtensionName
                        txtGroupName.Text = .GroupName
                        txtExtensionNo.Text = .ExtensionNo

                        DetailsBarCtl1.RecordInfo = .RecordInfo
                        Me.Text = .ExtensionName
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

            If Not IsValidForm() Then Return False

            Dim dRow As New LORSAZO.Model.HR.Extension


            With dRow
                .ExtensionId = _RecordId
                .CompanyId = CurrentUser.CurrentCompany.CompanyId
                .ExtensionName = txtName.Text
                .GroupName = txtGroupName.Text
                .ExtensionNo = txtExtensionNo.Text
            End With

            Using dbMan As New WCFReference.WCFServiceProvider
                ' The returned id replaces _RecordId, so later saves and the details bar work with
                ' the id the service assigned.
                _RecordId = dbMan.channel.ExtensionSave(dRow, CurrentUser.UserId)
            End Using

            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function
    Private Function IsValidForm() As Boolean
        err.ClearErrors()

        ' The name and group are checked; each empty box is marked on its own.
        If txtName.Text = "" Then
            err.SetError(txtName, Res.GetRes("RequiredField", ""))
        End If
        If txtGroupName.Text = "" Then
            err.SetError(txtGroupName, Res.GetRes("RequiredField", ""))
        End If
        Return Not err.HasErrors
    End Function
    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        ' Initializing first gives the details bar its list control and record before binding sets
        ' its RecordInfo.
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Only a successful save with SaveAndNew switches the form back to a new record.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub

    Private Sub Reset()
        ' Only the id and caption change here; the text boxes keep their values, so the next save
        ' sends them with ExtensionId -1.
        _RecordId = -1
        Me.Text = Res.GetRes("[New]", "")
    End Sub

End Class

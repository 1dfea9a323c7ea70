' Edits a single delivery slot, which has a name and a from/to time window. On load, the controls
' are set up, and an existing record is fetched through the WCF service unless _RecordId is -1,
' which means a new record. The details bar drives navigation and saving. Choosing another record
' rebinds the fields, and its Save event validates the form, sends the row and keeps the id the
' service returns. Editing either time rebuilds the name from both times.
Imports DevExpress.XtraEditors.DXErrorProvider
Public Class DeliverySlotFrm
    ''' <summary>
    ''' -1 marks an unsaved record. BindDataRow, Save and Reset each test or set this value.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' This is passed to the details bar in InitializeControls, so it must be assigned before the
    ''' form loads.
    ''' </summary>
    Public lControl As ListCtl

    Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL
        Me.tabGeneral.SetRTL
    End Sub

    Private Sub LocalizeMe()
        Me.tabGeneral.SetRes("General")
        Me.lblSlotName.SetRes("SlotName", ":")
        Me.lblTo.SetRes("To", ":")
        Me.lblFrom.SetRes("From", ":")

    End Sub


    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl

            DetailsBarCtl1.LoadControl(_RecordId)

            Me.dtpFrom.FormatAsTime
            Me.dtpTo.FormatAsTime
            Me.txtName.SetReqField()

        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            ' A null row from the service leaves the current field values unchanged.
            If _RecordId <> -1 Then
                Dim row As LORSAZO.Model.CRM.DeliverySlot = Nothing
                Using prov As New LORSAZO.WCFReference.WCFServiceProvider
                    row = prov.channel.DeliverySlotRow(Me._RecordId)

                End Using
                If Not row Is Nothing Then

                    dtpFrom.SetTime(row.FromTime)
                    dtpTo.SetTime(row.ToTime)

                    txtName.Text = row.SlotName

                    DetailsBarCtl1.RecordInfo = row.RecordInfo

                    Me.Text = row.SlotName

                End If
            Else
                Me.Text = PublicMdl.Res.GetRes("[New]")
            End If

        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Function Time2Date(ByVal t As TimeSpan) As Date
        ' Today's date is kept and the seconds are dropped. For example, 14:35:50 becomes today at
        ' 14:35:00.
        Return New Date(Today.Year, Today.Month, Today.Day, t.Hours, t.Minutes, 0)

    End Function

    Private Function Date2Time(ByVal d As Date) As TimeSpan
        Return New TimeSpan(d.Hour, d.Minute, 0)
    End Function

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then
                Save = False
                Exit Function
            End If

            Dim row As New LORSAZO.Model.CRM.DeliverySlot
            row.SlotId = _RecordId
            row.CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId

            row.SlotName = txtName.Text

            row.FromTime = dtpFrom.GetTime
            row.ToTime = dtpTo.GetTime

            Using prov As New LORSAZO.WCFReference.WCFServiceProvider
                Me._RecordId = prov.channel.DeliverySlotSave(row, PublicMdl.CurrentUser.UserId)
            End Using

            Return True

        Catch ex As Exception
            SMessage.Show(ex)
            Save = False
        End Try
    End Function


    Private Function IsValidForm() As Boolean
        ' Clearing errors first means HasErrors reflects only this pass. An empty name is the only
        ' condition checked.
        Me.err.ClearErrors()

        If txtName.Text = "" Then
            err.SetError(txtName, PublicMdl.Res.GetRes("RequiredField"))
        End If

        Return Not err.HasErrors
    End Function


    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Controls are set up before binding, so the pickers already use time format when values
        ' arrive.
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Me.Save
        ' Only a successful save-and-new returns the form to the new-record state.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If

    End Sub

    Private Sub Reset()
        _RecordId = -1
        txtName.Text = ""
        Me.Text = PublicMdl.Res.GetRes("[New]")
    End Sub

    Private Sub dtpFrom_EditValueChanged(sender As Object, e As EventArgs) Handles dtpFrom.EditValueChanged
        FormatSlotName()
    End Sub
    Private Sub dtpTo_EditValueChanged(sender As Object, e As EventArgs) Handles dtpTo.EditValueChanged
        FormatSlotName()
    End Sub

    Private Sub FormatSlotName()
        ' In an English culture, 09:00 and 13:30 give "09:00 AM - 01:30 PM". BindDataRow sets the
        ' times before the name, so a loaded row's stored name replaces this text.
        txtName.Text = Format(dtpFrom.Time, "hh:mm tt") & " - " & Format(dtpTo.Time, "hh:mm tt")
    End Sub
End Class

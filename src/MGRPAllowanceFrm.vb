''' <summary>
''' Edits one allowance record loaded from and saved through a WCF service, identified by _RecordId,
''' where -1 means a new, unsaved record. On Load, the details bar gets the list control and the
''' current id, and then the fields are filled from the service. After that the details bar drives
''' the form: its record-change event rebinds the fields to another id. Its save event validates the
''' form, sends the field values with the user and company, and keeps the id the service returns.
''' </summary>
Public Class MGRPAllowanceFrm

    ''' <summary>
    ''' The value -1 marks a record that has never been saved. For it, BindDataRow skips the service
    ''' call, and Save sends -1 as the AllowanceId.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Read only in InitializeControls, so it is passed to the details bar only if it is set before
    ''' the form loads.
    ''' </summary>
    Public lControl As LORSAZO.ListCtl

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.LocalizeMe()
        Me.SetRTL()
        Me.tabGeneral.SetRTL()

    End Sub

    Private Sub LocalizeMe()
        Me.tabGeneral.SetRes("General")
        Me.lblReference.SetRes("Reference", ":")
        Me.lblAmount.SetRes("Amount", ":")
        Me.lblName.SetRes("Name", ":")
    End Sub

    Private Sub InitializeControls()
        Try
            Me.DetailsBarCtl1.CurrentListControl = Me.lControl
            Me.DetailsBarCtl1.LoadControl(_RecordId)
            Me.txtName.SetReqField()
            Me.txtReference.SetReqField()
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then

                Dim oRow As LORSAZO.Model.HR.MGRPAllowance = Nothing
                Using WCF As New LORSAZO.WCFReference.WCFServiceProvider
                    oRow = WCF.channel.MGRPAllowanceRow(_RecordId)
                End Using
                ' If the service returns Nothing, the fields and title keep whatever they showed
                ' before.
                If Not oRow Is Nothing Then
                    Me.txtName.Text = oRow.AllowanceName
                    Me.txtReference.Text = oRow.Reference
                    Me.txtAmount.Value = oRow.Amount
                    Me.DetailsBarCtl1.RecordInfo = oRow.RecordInfo
                    Me.Text = oRow.AllowanceName
                End If

            Else
                Me.Text = Res.GetRes("[New]")
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            ' Invalid input returns False before any service call, so the save event reports
            ' failure.
            If Not Me.IsValidForm Then Return False

            Dim oRow As New LORSAZO.Model.HR.MGRPAllowance
            oRow.AllowanceId = Me._RecordId
            oRow.CompanyId = CurrentUser.CurrentCompany.CompanyId
            oRow.AllowanceName = Me.txtName.Text
            oRow.Reference = Me.txtReference.Text
            oRow.Amount = Me.txtAmount.Value
            Using WCF As New LORSAZO.WCFReference.WCFServiceProvider
                ' For a new record this replaces -1 with the stored id, so the next save sends
                ' that id.
                Me._RecordId = WCF.channel.MGRPAllowanceSave(oRow, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex)
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        Me.err.ClearErrors()
        If Me.txtName.Text = "" Then
            Me.err.SetError(Me.txtName, Res.GetRes("RequiredField"))
        End If
        ' Both checks run before the result is taken, so every empty required field gets its own
        ' error marker.
        If Me.txtReference.Text = "" Then
            Me.err.SetError(Me.txtReference, Res.GetRes("RequiredField"))
        End If
        Return Not Me.err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.InitializeControls()
        Me.BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        Me._RecordId = RecordId
        Me.BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Me.Save
        ' Resets only when the save succeeded; a failed save-and-new keeps the current id.
        If e.Succeded And e.SaveAndNew Then
            Me.Reset()
        End If
    End Sub

    Private Sub Reset()
        Me._RecordId = -1
        Me.Text = Res.GetRes("[New]")
    End Sub

End Class

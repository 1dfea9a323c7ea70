' Creates and edits a delivery agent record in a details form. On load, the details bar gets the
' list control and the current id, and then the record is bound. An id of -1 means new mode; any
' other id is fetched through the WCF service and copied into the editors. Saving checks the name,
' sends the editor values to the service, adopts the returned id and then saves the associated
' data under it. _RecordId is the state shared by binding, saving, resetting and the details bar's
' events.
Imports LORSAZO.Model.Customers
Imports LORSAZO.Model.Common
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress
Imports DevExpress.XtraTreeList.Nodes


Imports DevExpress.XtraTreeList
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports LORSAZO.SysAdmin
Imports LORSAZO.Model.CRM
Imports LORSAZO.Model.Accounting

Public Class DeliveryAgentFrm
    ''' <summary>
    ''' -1 marks new mode; BindDataRow, Save and Reset all test it or set it back to it.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub


    Private Sub LocalizeMe()

        tabGeneral.SetRes("General", "")

        lblAgentName.SetRes("AgentName", ":")
        lblMobileNo.SetRes("MobileNo", ":")
        lblUsername.SetRes("Username", ":")


    End Sub

    Private Sub InitializeControls()
        Try
            ' The caller fills lControl before the form loads, and it is handed to the bar ahead
            ' of LoadControl.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            txtName.SetReqField()

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub BindDataRow()

        Try
            If _RecordId <> -1 Then

                'Load record details
                Dim oRow As DeliveryAgent = Nothing
                Using prx As New WCFReference.WCFServiceProvider
                    oRow = prx.channel.DeliveryAgentRow(_RecordId)
                End Using

                ' If the service returns nothing, the form is cleared back to new mode.
                If oRow IsNot Nothing Then
                    txtName.Text = oRow.AgentName
                    qbUsername.EditValue = oRow.UserId
                    txtMobileNo.Text = oRow.MobileNo
                    chkIsActive.Checked = oRow.IsActive
                    DetailsBarCtl1.RecordInfo = oRow.RecordInfo
                    Me.Text = oRow.AgentName
                Else
                    ' Reset clears the name, the mobile number and the user, but it leaves the
                    ' active checkbox as it was.
                    Reset()
                End If
            Else
                'New Mode
                Me.Text = Res.GetRes("[New]", "")
            End If

            ' Runs in both modes, so the associated data is loaded for -1 as well.
            AssociateCtrl1.LoadData(_RecordId)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then
                Return False
            End If

            ' Save Delivery Agent
            Dim oRow As New DeliveryAgent
            ' Carries -1 for a new agent; the id the service returns replaces _RecordId, so later
            ' saves and AssociateCtrl1 use that id.
            oRow.AgentId = _RecordId
            oRow.CompanyId = CurrentUser.CurrentCompany.CompanyId
            oRow.AgentName = txtName.Text
            oRow.UserId = qbUsername.EditValue
            oRow.MobileNo = txtMobileNo.Text
            oRow.IsActive = chkIsActive.Checked

            Using prx As New WCFReference.WCFServiceProvider
                _RecordId = prx.channel.DeliveryAgentSave(oRow, CurrentUser.UserId)
            End Using

            ' Runs only after the agent row is saved; if this call throws, Save still returns
            ' False.
            AssociateCtrl1.SaveData(_RecordId)
            Return True

        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try

    End Function


    Private Function IsValidForm() As Boolean
        ' Clears errors from an earlier attempt so that they do not block this one.
        err.ClearErrors()

        ' Only the name is required; an empty mobile number or username passes.
        If txtName.Text = "" Then
            err.SetError(txtName, Res.GetRes("RequiredField", ""))
        End If

        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        ' Switching records rebinds at once and does not save pending edits.
        _RecordId = RecordId
        BindDataRow()
    End Sub


    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' A failed save keeps the typed values; only a successful Save and New returns the form to
        ' new mode.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    Private Sub Reset()
        _RecordId = -1
        txtName.Text = ""
        txtMobileNo.Text = ""
        qbUsername.EditValue = -1
        Me.Text = Res.GetRes("[New]", "")
        AssociateCtrl1.LoadData(_RecordId)
    End Sub

End Class

' Edits one PRStatus record (code, name, transaction type, image, sort number and exposure flag)
' through the WCF service. On load the lookups and details bar are set up first, then the record
' named by _RecordId is fetched and shown, with -1 standing for a new record. The details bar
' drives the rest: choosing another record rebinds the form, and its Save event validates, sends
' the record and keeps the id the service returns. Save-and-new then puts the form back to the
' new-record state.
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance

Public Class PRStatusFrm
    ''' <summary>
    ''' -1 means a new, unsaved record: BindDataRow skips the fetch and Save sends -1 as StatusId.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' Passed to the details bar in InitializeControls.
    ''' </summary>
    Public lControl As ListCtl

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        lblDescription.SetRes("Description", ":")
        lblTransaction.SetRes("Transaction", ":")
        lblImage.SetRes("Image", ":")
        lblSortNo.SetRes("SortNo", ":")
        lblCode.SetRes("Code", ":")
        chkIsExposed.SetRes("ExposeStatus", "")
    End Sub

    Private Sub InitializeControls()
        Try
            Me.ddlImage.FillLookup(LookupTypeEnum.OrderImage, False, True, "", True, -1, -1, "")
            Me.ddlTransType.FillLookup(LookupTypeEnum.RecordTransType, False, "", True, True, -1, -1, "")

            ' The bar is given the list before LoadControl receives the current record id.
            Me.DetailsBarCtl1.CurrentListControl = Me.lControl
            Me.DetailsBarCtl1.LoadControl(Me._RecordId)

            Me.txtCode.SetReqField()
            Me.txtDescription.SetReqField()
            Me.ddlTransType.SetReqField()

        Catch ex As Exception
            LORSAZO.SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If Me._RecordId <> -1 Then
                Dim rec As PRStatus = Nothing
                Using wcf As New WCFReference.WCFServiceProvider
                    rec = wcf.channel.PRStatusRow(Me._RecordId)
                End Using

                ' If the service returns Nothing, the controls keep whatever values they already
                ' held.
                If rec IsNot Nothing Then
                    txtCode.Text = rec.StatusCode
                    txtDescription.Text = rec.StatusName
                    Me.ddlTransType.EditValue = rec.TransTypeId
                    Me.ddlImage.EditValue = rec.ImageIndex
                    txtSortNo.EditValue = rec.SortNo
                    chkIsExposed.Checked = rec.IsExposed
                    DetailsBarCtl1.RecordInfo = rec.RecordInfo
                    Me.Text = rec.StatusName
                End If
            Else
                ' For a new record only the title changes; the controls are not cleared here.
                Me.Text = Res.GetRes("[New]", "")
            End If
        Catch ex As Exception
            LORSAZO.SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If Not Me.IsValidForm Then
                Return False
            End If

            Dim rec As New LORSAZO.Model.Finance.PRStatus
            rec.StatusId = Me._RecordId
            rec.StatusCode = txtCode.Text
            rec.StatusName = txtDescription.Text
            rec.TransTypeId = Me.ddlTransType.EditValue
            rec.ImageIndex = Me.ddlImage.EditValue
            rec.SortNo = Me.txtSortNo.EditValue
            rec.IsExposed = chkIsExposed.Checked

            Using wcf As New WCFReference.WCFServiceProvider
                ' The id returned by the service replaces _RecordId, so the next load or save uses
                ' it instead of -1.
                Me._RecordId = wcf.channel.PRStatusSave(rec, CurrentUser.UserId)
            End Using

            Return True
        Catch ex As Exception
            LORSAZO.SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        ' Old errors are cleared first, and both checks always run so every empty field is flagged
        ' at once.
        Me.err.ClearErrors()

        If Me.txtCode.Text = "" Then
            Me.err.SetError(Me.txtCode, Res.GetRes("RequiredField", ""))
        End If

        If Me.txtDescription.Text = "" Then
            Me.err.SetError(Me.txtDescription, Res.GetRes("RequiredField", ""))
        End If

        Return Not Me.err.HasErrors
    End Function

    ''' <summary>
    ''' Lookups are filled before binding, so the EditValue set on each dropdown has its list in
    ''' place.
    ''' </summary>
    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.InitializeControls()
        Me.BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As System.Int32) Handles DetailsBarCtl1.SelectedRecordChanged
        Me._RecordId = RecordId
        Me.BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        ' Reset runs only after a successful save-and-new; a failed save leaves the entered values
        ' untouched.
        e.Succeded = Me.Save
        If e.Succeded And e.SaveAndNew Then
            Me.Reset()
        End If
    End Sub

    Private Sub Reset()
        ' Only the code is cleared; description, dropdowns, sort number and the checkbox keep
        ' their values.
        Me._RecordId = -1
        txtCode.Text = ""
        Me.Text = Res.GetRes("[New]", "")
    End Sub
End Class

' A form for viewing, creating and editing one warehouse record through a WCF service, where a
' _RecordId of -1 means a new record. On load, InitializeControls connects the details bar and
' sets the default parent, then BindDataRow fetches the record and fills the controls. The details
' bar drives navigation and saving: Save validates the form, sends a Warehouse built from the
' controls, and keeps the returned id. After a successful save-and-new, Reset returns the form to
' the new state.
Imports LORSAZO.FReport
Imports LORSAZO.Model.Inventory
Imports LORSAZO.Model.Common

Public Class WarehouseFrm

    ''' <summary>
    ''' -1 means unsaved. BindDataRow and barcode printing branch on it, and Save replaces it with
    ''' the id the service returns.
    ''' </summary>
    Public _RecordId As Integer = -1
    ''' <summary>
    ''' InitializeControls copies this into qbParent. For an existing record, BindDataRow then
    ''' replaces it with the stored parent.
    ''' </summary>
    Public _ParentId As Integer
    Public _ParentName As String
    ''' <summary>
    ''' This is read only once, in InitializeControls during Load, so it must be assigned before the
    ''' form loads.
    ''' </summary>
    Public tlControl As TreeListCtl

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
    End Sub


    Private Sub LocalizeMe()
        SetRes(tabGeneral, "General")
        SetRes(lblParent, "Parent", ":")
        SetRes(lblWarehouseName, "WarehouseName", ":")
        SetRes(lblWarehouseCode, "WarehouseCode", ":")
        SetRes(lblWarehouseNo, "WarehouseNo", ":")
        SetRes(lblAddress, "Address", ":")
        SetRes(chkIsActive, "Active")
        SetRes(lblWarehouseNo, "WarehouseNo", ":")
        SetRes(lblSortNo, "SortNo", ":")
        SetRes(chkIsSecured, "Secured")
    End Sub

    Private Sub InitializeControls()
        Try
            ' The tree list is assigned before LoadControl, so the bar has it when it loads the
            ' record.
            DetailsBarCtl1.CurrentTreeListControl = tlControl

            DetailsBarCtl1.LoadControl(_RecordId)
            qbParent.EditValue = _ParentId
            SetReqField(txtName)
            SetReqField(txtCode)
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If (_RecordId <> -1) Then
                Dim _Warehouse As Warehouse = Nothing
                ' The Using block disposes the service provider right after the single call.
                Using wcf As New WCFReference.WCFServiceProvider
                    _Warehouse = wcf.channel.WarehouseRow(_RecordId)
                End Using
                If _Warehouse IsNot Nothing Then
                    txtName.Text = _Warehouse.WarehouseName
                    txtCode.Text = _Warehouse.WarehouseCode
                    txtWarehouseNo.Text = _Warehouse.WarehouseNo
                    txtAddress.Text = _Warehouse.Address
                    chkIsActive.Checked = _Warehouse.IsActive
                    qbParent.EditValue = _Warehouse.ParentId
                    chkIsSecured.Checked = _Warehouse.IsSecured
                    DetailsBarCtl1.RecordInfo = _Warehouse.RecordInfo
                    Me.Text = _Warehouse.WarehouseName
                End If
            Else
                Me.Text = Res.GetRes("[New]")
            End If
            ' The access control gets the same id, so a new record gives it -1, matching Reset.
            AccessCtl1.RefId = _RecordId
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If IsValidForm() = False Then
                Return False
            End If

            Dim _Warehouse As New Warehouse
            ' For a new record this sends -1. The id that comes back is what later saves and
            ' printing use.
            _Warehouse.WarehouseId = _RecordId
            _Warehouse.WarehouseName = txtName.Text
            _Warehouse.WarehouseCode = txtCode.Text
            _Warehouse.WarehouseNo = txtWarehouseNo.Text
            _Warehouse.CompanyId = CurrentUser.CurrentCompany.CompanyId
            _Warehouse.ParentId = qbParent.EditValue
            _Warehouse.IsActive = chkIsActive.Checked
            _Warehouse.IsSecured = chkIsSecured.Checked
            _Warehouse.Address = txtAddress.Text

            Using wcf As New WCFReference.WCFServiceProvider
                _RecordId = wcf.channel.WarehouseSave(_Warehouse, CurrentUser.UserId)
            End Using

            txtWarehouseNo.Text = _Warehouse.WarehouseNo

            ' Access data is saved only for secured warehouses, and only after the save has
            ' produced a record id.
            If chkIsSecured.Checked Then
                AccessCtl1.SaveData(_RecordId)
            End If
            Return True
        Catch ex As Exception
            SMessage.Show(ex)
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        ' Old errors are cleared first. Both fields are checked before returning, so an empty name
        ' and an empty code are flagged together.
        err.ClearErrors()
        If txtName.Text = "" Then
            err.SetError(txtName, Res.GetRes("RequiredField"))
        End If

        If txtCode.Text = "" Then
            err.SetError(txtCode, Res.GetRes("RequiredField"))
        End If
        ' Example: the name is empty and the code is filled, so one error is set and the method
        ' returns False.
        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.InitializeControls()
        Me.BindDataRow()
    End Sub

    ''' <summary>
    ''' Moving to another record in the details bar replaces the current id and reloads every bound
    ''' control.
    ''' </summary>
    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        Me.BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        ' Because e is ByRef, the details bar sees whether the save succeeded.
        e.Succeded = Save()

        ' The form is cleared only when the save worked and save-and-new was requested.
        If (e.Succeded And e.SaveAndNew) Then Reset()
    End Sub

    Private Sub Reset()
        _RecordId = -1
        txtName.Text = ""
        txtCode.Text = ""
        AccessCtl1.RefId = -1
        Me.Text = Res.GetRes("[New]")
    End Sub

    Private Sub chkIsSecured_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsSecured.CheckedChanged
        ' The security tab is shown only while the warehouse is marked secured.
        tabSecurity.PageVisible = chkIsSecured.Checked
    End Sub

    Private Sub btnBarcodePrint_Click(sender As Object, e As EventArgs) Handles btnBarcodePrint.Click
        BarcodeLabelesPrint(ReportDestination.PrintPreview)
    End Sub

    Private Sub BarcodeLabelesPrint(ByVal dest As ReportDestination)
        Try
            ' Nothing is printed for an unsaved record.
            If (_RecordId <> -1) Then
                Dim _Report As New FastReport.Report
                Dim lstReportPar As New List(Of ReportParameter)
                lstReportPar.Add(New ReportParameter With {.ParameterName = "CompanyId",
                   .ParameterValue = CurrentUser.CurrentCompany.CompanyId.ToString})

                ' The form title is passed as the report title, with the company id as the only
                ' parameter.
                FReport.Show(Me.Text, "inWarehouseBarcodeRpt", lstReportPar, dest)
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

End Class

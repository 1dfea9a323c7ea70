' Provides an editor for one sales-incentive record: a project, a date, a note and a grid of
' per-employee amounts that can be loaded from an Excel sheet. On load, the controls are set up
' first and the record is then fetched through the WCF proxy, or a blank one is created when the
' id is -1. Before saving, the grid rows are checked against the server by ID number, which fills
' in employee and job-role details. The field obj is the single shared record: the grid, the alert
' checkbox, validation and save all read or replace its SalesIncentiveItems list.
Imports DevExpress.XtraEditors

Public Class PRSalesIncentiveFrm
    ''' <summary>
    ''' A value of -1 means a new, unsaved record; Save replaces it with the id the server returns.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    Private obj As Model.HR.PRSalesIncentive = Nothing

    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        lblProject.SetRes("Project", ":")
    End Sub

    ''' <summary>
    ''' The project lookup must be filled here, before BindDataRow sets ddlProject.EditValue and
    ''' reads ddlProject.Text for the window caption.
    ''' </summary>
    Private Sub InitializeControls()
        Try
            InitiateGridView(grdvData, -1)
            ddlProject.FillLookup(Model.Common.LookupTypeEnum.Projects, False, "", True, True, -1, -1, "")
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            ' Defaults to today for new records; BindDataRow overwrites it when an existing record
            ' is loaded.
            dtpIncentiveDate.DateTime = Today

            colAmount.FormatAsDecimal(False, True, -1)
            colJoiningDate.FormatAsDate()
            colEndDate.FormatAsDate()

            colAmount.SetColor(Model.Common.ThemeColorType.EditableCurrencyFields)
            colEmployeeName.SetColor(Model.Common.ThemeColorType.ReadOnlyColumn)
            colEndDate.SetColor(Model.Common.ThemeColorType.ReadOnlyColumn)
            colJobRole.SetColor(Model.Common.ThemeColorType.ReadOnlyColumn)
            colJoiningDate.SetColor(Model.Common.ThemeColorType.ReadOnlyColumn)

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            ' When the id is -1, the branch below creates a fresh object, so later code can use
            ' obj without checking for Nothing.
            If _RecordId <> -1 Then
                Using proxy As New WCFReference.WCFServiceProvider
                    obj = proxy.channel.PRSalesIncentiveRow(_RecordId)
                End Using

                If obj IsNot Nothing Then
                    ddlProject.EditValue = obj.ProjectId
                    txtNote.Text = obj.Note

                    dtpIncentiveDate.DateTime = obj.IncentiveDate
                    ' txtWKDate is only displayed here; Save never copies it back to obj.
                    If IsDate(obj.WKDate) Then txtWKDate.Text = obj.WKDate.Value.FormatAsDate Else txtWKDate.Text = ""

                    grdData.DataSource = obj.SalesIncentiveItems
                    ' Refreshes the job-role alert for the rows just bound.
                    ValidateSalesAgents()

                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = String.Format("Sales Incentive - {0}", ddlProject.Text)
                End If
            Else
                obj = New Model.HR.PRSalesIncentive
                Me.Text = Res.GetRes("[New]", "")
            End If

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' The checks run in order and each can stop the save. The form check comes first, then the
    ''' per-row server validation, which also fills EmployeeId and JobRoleId on each row, and then
    ''' the read-only check. Only after all three pass are the form values copied into obj.
    ''' </summary>
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False
            If Not IsValidData(False) Then Return False
            If obj.IsReadOnly Then
                XtraMessageBox.Show("Sales Insurance has been calculated and posted!",
                                    ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.ProjectId = ddlProject.EditValue
            obj.IncentiveDate = dtpIncentiveDate.DateTime
            obj.Note = txtNote.Text

            obj.SalesIncentiveItems = grdData.DataSource

            Using proxy As New WCFReference.WCFServiceProvider
                _RecordId = proxy.channel.PRSalesIncentiveSave(obj, CurrentUser.UserId)
            End Using
            ' The returned id is kept both in _RecordId and on obj, so the form and the record
            ' share the same saved identity.
            obj.SalesIncentiveId = _RecordId

            Return True

        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()

        Return Not (err.HasErrors)
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    ''' <summary>
    ''' Resets the form only when the save succeeded and the user asked to save and start a new
    ''' record.
    ''' </summary>
    Private Sub DetailsCtl1_Save(ByRef e As Global.LORSAZO.SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    ''' <summary>
    ''' Builds a new empty record and rebinds the grid to its list; ValidateSalesAgents then hides
    ''' the alert because the list is empty.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        obj = New Model.HR.PRSalesIncentive
        ddlProject.FillLookup(Model.Common.LookupTypeEnum.Projects, False, "", True, True, -1, -1, "")
        txtNote.Text = ""
        txtWKDate.Text = ""
        grdData.DataSource = obj.SalesIncentiveItems
        ValidateSalesAgents()
        Me.Text = Res.GetRes("[New]", "")
    End Sub

    Private Sub btnExcelFile_Click(sender As Object, e As EventArgs) Handles btnOpenFile.Click
        Try

            ' Column 0 of each sheet row is ignored. Columns 1 to 4 are read as name, ID number,
            ' amount and note, and the amount is converted implicitly from the cell value.
            Dim dt As DataTable = ExcelHelper.ReadData("", "Sheet1")
            If dt IsNot Nothing Then
                obj.SalesIncentiveItems.Clear()
                ' The grid is unbound while rows are added to the list it displays, and rebound
                ' afterwards.
                grdData.DataSource = Nothing

                For Each row As DataRow In dt.Rows
                    obj.SalesIncentiveItems.Add(New Model.HR.PRSalesIncentiveItem With {
                        .EmployeeName = row(1).ToString,
                        .IdNumber = row(2).ToString,
                        .Amount = row(3),
                        .Note = row(4).ToString
                    })
                Next

                grdData.DataSource = obj.SalesIncentiveItems
                btnValidate.Enabled = True
            End If
        Catch ex As Exception
            ' Rebinds the grid if the import fails partway, so it shows whatever rows were added
            ' before the error.
            grdData.DataSource = obj.SalesIncentiveItems
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub lnkDownload_Click(sender As Object, e As EventArgs) Handles lnkDownload.Click
        Process.Start("http://www.vendor.example/public/SalesIncentive_Template.xlsx")
    End Sub

    Private Sub btnValidate_Click(sender As Object, e As EventArgs) Handles btnValidate.Click
        IsValidData(True)
    End Sub

    ''' <summary>
    ''' ByForce only controls the success message; the error warning is shown either way. For
    ''' example, if two of three rows have unknown ID numbers, both rows are flagged, the warning
    ''' appears and False is returned.
    ''' </summary>
    Private Function IsValidData(ByForce As Boolean) As Boolean
        Try
            Using proxy As New WCFReference.WCFServiceProvider
                For Each row As Model.HR.PRSalesIncentiveItem In obj.SalesIncentiveItems
                    ' Each row's error flag is cleared first, so a row fixed since the last run no
                    ' longer counts as failed.
                    row.HasError = False

                    ' This local obj holds the employee lookup result and hides the form's record
                    ' field inside the loop; after the loop, obj again refers to the record.
                    Dim obj As Model.HR.EmployeeMini = proxy.channel.PRSalesIncentiveItemValidate(row.IdNumber, ddlProject.EditValue)
                    If IsNothing(obj) Then row.HasError = True
                    If Not IsNothing(obj) Then
                        row.EmployeeId = obj.EmployeeId
                        row.EmployeeName = obj.EmployeeName
                        row.JobRoleId = obj.PrimaryJobRoleId
                        row.JobRoleName = obj.JobRoleName
                        If Not IsNothing(obj.JoiningDate) Then row.JoiningDate = obj.JoiningDate.Value
                        ' The end date is cleared when the employee has none, so a value from an
                        ' earlier validation does not linger; the joining date is kept as it was.
                        If Not IsNothing(obj.EndDate) Then row.EndDate = obj.EndDate.Value Else row.EndDate = Nothing
                        grdData.RefreshDataSource()
                    End If
                Next
            End Using
            ValidateSalesAgents()

            If obj.SalesIncentiveItems.Exists(Function(x) x.HasError) Then
                XtraMessageBox.Show(Res.GetRes("SomeRecordsHaveErrors", ""),
                                    ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            If ByForce Then
                XtraMessageBox.Show(Res.GetRes("DataValidatedSuccessfully", ""),
                                    ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Return True

        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Counts the rows whose JobRoleId is -1 and shows the alert with that count. The checkbox is
    ''' unchecked in both branches, so the grid returns to the full list whenever the alert is
    ''' recomputed.
    ''' </summary>
    Private Sub ValidateSalesAgents()
        Dim totalCount As Integer = obj.SalesIncentiveItems.Where(Function(x) x.JobRoleId = -1).Count
        If totalCount > 0 Then
            chkAlert1.Visible = True
            chkAlert1.Text = String.Format("There are {0} employees have no sales agent job role", totalCount)
            chkAlert1.Checked = False
        Else
            chkAlert1.Checked = False
            chkAlert1.Visible = False
        End If
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ' The file name uses the incentive date formatted as an abbreviated month name and a
        ' four-digit year.
        grdvData.ExportToExcel(String.Format("Sales Incentive {0}", Format(dtpIncentiveDate.DateTime, "MMM-yyyy")))
    End Sub

    Private Sub chkAlert1_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlert1.CheckedChanged
        If chkAlert1.Checked Then
            ' ToList binds the grid to a separate filtered list, so rows added to or removed from
            ' this view do not change obj.SalesIncentiveItems.
            grdData.DataSource = obj.SalesIncentiveItems.Where(Function(x) x.JobRoleId = -1).ToList
        Else
            grdData.DataSource = obj.SalesIncentiveItems
        End If
        grdData.RefreshDataSource()
    End Sub
End Class

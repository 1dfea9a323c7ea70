' Runs a monthly payroll grid form. The constructor localizes captions and colors, and Load
' formats controls, fills the filter lookups and uses the user's permission and configuration to
' decide whether Generate is offered and how the post button reads. BuildTransTypes rebuilds one
' header band per transaction-method lookup, with an unbound decimal column named "tt_<id>" for
' each transaction type. ShowHideColumns then finds those columns by that name and hides the ones,
' and any bands, that have nothing to show for the rows in lstPayroll. BuildTransTypes must
' therefore run before ShowHideColumns.
Imports LORSAZO.Model.Common
Imports DevExpress.XtraEditors

Partial Public Class MonthlyPayrollFrm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set to True by the Stop button as a cancel signal for a running job.
    ''' </summary>
    Dim StopJob As Boolean = False
    Public FormText As String = ""
    ''' <summary>
    ''' Starts True, and Load clears it only for users holding the hrPayroll_Generate permission,
    ''' which is what reveals the Generate button.
    ''' </summary>
    Dim IsReadOnly As Boolean = True  'for viewing only , Can't save, forexample accountants on GL postings
    ''' <summary>
    ''' True only when the PostToGL configuration value is exactly "1"; when False the post button
    ''' is relabelled "POST Payroll".
    ''' </summary>
    Dim PostToGL As Boolean = False

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Must follow InitializeComponent because it writes captions onto designer-created
        ' controls; SetRTL comes after so mirroring applies to the finished controls.
        LocalizeMe()
        ControlsExtensions.SetRTL(Me)

    End Sub
    Private Sub LocalizeMe()
        SetRes(Me.lblMonth, "Month", ":")
        SetRes(Me.colBalance, "Balance", "")
        SetRes(Me.colContractTypeId, "ContractType", "")
        SetRes(Me.colEmployeeName, "EmployeeName", "")
        SetRes(Me.colIdNumber, "IdNo", "")
        SetRes(Me.colIsAbscent, "Abscent", "")
        SetRes(Me.colIsHold, "Hold", "")
        SetRes(Me.colNetSalary, "NetSalary", "")
        SetRes(Me.colOUName, "OU", "")
        SetRes(Me.colPaidAmount, "PaidAmount", "")
        SetRes(Me.colPositionName, "Position", "")
        SetRes(Me.colPrimaryJobRole, "JobRole", "")
        SetRes(Me.colPrimaryProject, "Project", "")
        SetRes(Me.colRefundAmount, "Refund", "")
        SetRes(Me.colTag, "Tag", "")
        SetRes(Me.colTotalDeduction, "TotalDeduction", "")
        SetRes(Me.colTotalEarning, "TotalEarning", "")

        'buttons
        SetRes(Me.btnExport, "Export", "")
        SetRes(Me.btnPrintPreview, "PrintPreview", "")
        SetRes(Me.btnGeneratePayroll, "GeneratePayroll", "")
        SetRes(Me.btnLock, "LockPayrollMonth", "")
        SetRes(Me.btnPostToGL, "PostToGL", "")
        SetRes(Me.btnPostToOutstanding, "PostToOutStanding", "")
        SetRes(Me.btnPostToHRPayments, "ConfirmPayments", "")
        SetRes(Me.btnRefresh, "Refresh", "")
        SetRes(Me.btnSave, "Save", "")
        SetRes(Me.btnStop, "Stop", "")
        SetRes(Me.btnUnLock, "UnLock", "")
        SetRes(Me.btnUnPostAll, "UnPostAll", "")
        SetRes(Me.colWorkingDays, "Days", "")

        SetRes(Me.bndEmployeeInformation, "EmployeeInfo", "")
        SetRes(Me.bndSummary, "PayrollSummary", "")

        ''fixed colors
        For Each col As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn In grdvPayroll.Columns
            col.SetColor(Model.Common.ThemeColorType.SyrolioMainText)
        Next
        ' These overrides must follow the loop above, which paints every column existing at that
        ' point in the main text color; placed before it, they would be overwritten.
        Me.colTotalEarning.SetColor(Model.Common.ThemeColorType.SyrolioOrange)
        Me.colTotalDeduction.SetColor(Model.Common.ThemeColorType.SyrolioRed)
        Me.colNetSalary.SetColor(Model.Common.ThemeColorType.SyrolioBlueSecondaryText)
        Me.colPaidAmount.SetColor(Model.Common.ThemeColorType.SyrolioOrange)
        Me.colRefundAmount.SetColor(Model.Common.ThemeColorType.SyrolioRed)
        Me.colBalance.SetColor(Model.Common.ThemeColorType.SyrolioBlueSecondaryText)
        grdvPayroll.Appearance.FocusedRow.SetColor(ThemeColorType.SyrolioMenuItemText)


    End Sub


    Private Sub MonthlyPayrollFrm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        grdvPayroll.InitiateGridView()
        dtpWKMonth.FormatAsPayrollMonth
        ' Ten days back makes the default the month just ended during the first ten days, e.g. on
        ' the 5th it shows the previous month, and the current month from the 11th onward.
        dtpWKMonth.DateTime = Today.AddDays(-10)
        colTotalEarning.FormatAsDecimal(False, True, -1)
        colTotalDeduction.FormatAsDecimal(False, True, -1)
        colNetSalary.FormatAsDecimal(False, True, -1)
        colPaidAmount.FormatAsDecimal(False, True, -1)
        colRefundAmount.FormatAsDecimal(False, True, -1)
        colBalance.FormatAsDecimal(False, True, -1)

        ddlContractType.FillLookup(LookupTypeEnum.ContractType, False, True, "", True, -1, -1, "")
        ddlEmployeeStatus.FillLookup(LookupTypeEnum.EmployeeStatus, False, True, "", True, -1, -1, "")
        ddlPolicyId.FillLookup(LookupTypeEnum.PayrollPolicy, False, True, "", True, -1, -1, "")

        If UserPermissions.HasPermission(CurrentUser, "hrPayroll_Generate") Then
            IsReadOnly = False
        End If

        ' IIf yields an Object that is converted to Boolean; any value other than "1", including
        ' the empty default, gives False.
        PostToGL = IIf(LORSAZOConfig("PostToGL", "") = "1", True, False)

        ' Remembered preference; a missing entry defaults to "0", so employee details start
        ' hidden.
        chkShowEmployeeInfo.Checked = IIf(Reg.Get("ShowPayrollEmployeeInfo", "0") = "1", True, False)
        bndEmployeeInformation.Visible = chkShowEmployeeInfo.Checked

        If Not PostToGL Then ' Post to payroll Only
            btnPostToGL.Caption = "POST Payroll"
        End If

        If Not IsReadOnly Then
            btnGeneratePayroll.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If

        UpdateFormtext()

    End Sub

    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.ItemClick
        BindData()
    End Sub

    Private Function IsZeroTransType(ByVal TransTypeId As Integer) As Boolean
        ' Flattens the items of every payroll row and scans them on each call, so ShowHideColumns
        ' costs roughly rows × items × types. With an empty lstPayroll this returns True for every
        ' type, hiding all per-type columns.
        If lstPayroll.SelectMany(Function(x) x.PayrollItems).ToList.Exists(Function(p) p.TransTypeId = TransTypeId) Then
            Return False
        Else
            Return True
        End If
    End Function


    Private Sub BuildTransTypes()
        Try
            ' Bands 0 and 1 are kept; later bands come from a previous build. Counting down keeps
            ' RemoveAt from shifting indexes not yet visited.
            For i = grdvPayroll.Bands.Count - 1 To 2 Step -1
                grdvPayroll.Bands.RemoveAt(i)
            Next
            ' Exactly 25 columns are declared in the designer; all later ones are per-type columns from an
            ' earlier build. Adding or removing a designer column requires changing this bound.
            For j = grdvPayroll.Columns.Count - 1 To 25 Step -1
                grdvPayroll.Columns.RemoveAt(j)
            Next


            ' These lookups define the bands: each transaction method becomes one band grouping
            ' its transaction types.
            Dim lstTemp As List(Of Model.Common.Lookup) = Lookups.GetLookupDataList(LookupTypeEnum.TransType, False, "", True, -1, -1, "")

            Using svr As New WCFReference.WCFServiceProvider
                ' Stored on the form because ShowHideColumns later walks this same list to find
                ' the "tt_" columns.
                lstTransType = svr.channel.TransTypeList(CurrentUser.CurrentCompany.CompanyId, CurrentLanguage.LanguageId, False)
            End Using

            ' Adding bands can resize the existing ones, so their widths are saved here and
            ' restored after the loop; the employee band is restored only while visible.
            Dim EmployeeInformationWidth = bndEmployeeInformation.Width
            Dim PayrollSummaryWidth = bndSummary.Width

            For Each i As Model.Common.Lookup In lstTemp
                Dim vBand As New DevExpress.XtraGrid.Views.BandedGrid.GridBand With {.Caption = i.LookupName}
                Me.grdvPayroll.Bands.Add(vBand)
                vBand.AppearanceHeader.Font = New Font(vBand.AppearanceHeader.Font.FontFamily, 8.25, FontStyle.Bold)
                vBand.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

                For Each t As Model.HR.TransType In lstTransType.Where(Function(p1) p1.TransMethodId = i.LookupId)

                    ' Name and FieldName are both "tt_<id>", e.g. type 17 gives "tt_17";
                    ' ShowHideColumns looks columns up by this exact name.
                    Dim colTransType As New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn With {.Name = "tt_" & t.TransTypeId.ToString, .FieldName = "tt_" & t.TransTypeId.ToString, .Caption = t.TransTypeNameTranslated, .UnboundType = DevExpress.Data.UnboundColumnType.String, .Visible = True}
                    colTransType.FormatAsDecimal(False, True, -1)
                    Me.grdvPayroll.Columns.Add(colTransType)
                    vBand.Columns.Add(colTransType)
                    With colTransType
                        ' Replaces the String unbound type set in the initializer so the Sum
                        ' summary below totals numbers.
                        .UnboundDataType = GetType(Decimal)
                        .SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum

                        .OptionsColumn.AllowEdit = False

                        .AppearanceCell.Font = New Font(.AppearanceCell.Font.FontFamily, 8.25, FontStyle.Bold)

                        ' Any EffectId other than 1, 2 or 3 leaves the default cell color.
                        Select Case t.EffectId

                            Case 1 ' Earning/Claims
                                .AppearanceCell.ForeColor = Color.Green
                            Case 2 ' Deduction/Refund
                                .AppearanceCell.ForeColor = Color.Red
                            Case 3 ' No effect
                                .AppearanceCell.ForeColor = Color.Gray

                        End Select

                    End With
                Next

                ' A method with no transaction types would leave an empty header, so its band is
                ' dropped.
                If vBand.Columns.Count = 0 Then
                    Me.grdvPayroll.Bands.Remove(vBand)
                End If

            Next
            If bndEmployeeInformation.Visible Then
                bndEmployeeInformation.Width = EmployeeInformationWidth
            End If
            bndSummary.Width = PayrollSummaryWidth
        Catch ex As Exception
            ' An exception here is shown to the user and ends the build where it stopped, so the
            ' grid may hold only some of the bands.
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub ShowHideColumns()
        Try
            For Each t As Model.HR.TransType In lstTransType

                If IsZeroTransType(t.TransTypeId) Then
                    grdvPayroll.Columns($"tt_{t.TransTypeId}").Visible = False
                Else
                    grdvPayroll.Columns($"tt_{t.TransTypeId}").Visible = True
                End If
            Next
            ' Covers the kept bands as well, so any band whose columns are all hidden disappears
            ' too.
            For Each gb As DevExpress.XtraGrid.Views.BandedGrid.GridBand In grdvPayroll.Bands
                If gb.Columns.Where(Function(x) x.Visible).Count = 0 Then
                    gb.Visible = False
                Else
                    gb.Visible = True
                End If
            Next
            ' Reapplied last because the band loop above may have made the employee band visible
            ' whatever the checkbox says.
            bndEmployeeInformation.Visible = chkShowEmployeeInfo.Checked
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    Private Sub btnStop_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnStop.ItemClick
        StopJob = True
    End Sub
    Private Function LeavesAffectingDifferentMonth() As Integer
        Dim lstLeave As List(Of Model.HR.Leave)
        Using svr As New WCFReference.WCFServiceProvider
            ' Sends the year and month of the selected payroll month; only the number of returned
            ' leaves is used.
            lstLeave = svr.channel.LeavesAffectingDifferentMonth(CurrentUser.CurrentCompany.CompanyId, CurrentUser.UserId, dtpWKMonth.DateTime.Year, dtpWKMonth.DateTime.Month)
        End Using
        Return lstLeave.Count
    End Function
End Class

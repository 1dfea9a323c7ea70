' Edits one general HR policy record: it shows the record's settings in editors and its indemnity,
' resignation and leave rules in grids. The constructor sets _RecordId to -1 (a new record),
' builds the controls, localizes captions and applies right-to-left layout. InitializeControls
' connects the details bar to _RecordId, fills the lookup editors and colors the banded grid
' columns. BindDataRow then fetches the record through the WCF service, or creates an empty one
' when _RecordId is -1, and copies it into the editors. _RecordId must hold the wanted id before
' either method runs, and BindDataRow assigns ids to the lookups that InitializeControls fills.
Imports System.Windows.Forms
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Extensions
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference

Partial Public Class PolicyGeneralFrm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Banded grid columns come in three bands, weekend, rest day and holiday, each with an
    ''' includes, pay and NWD column; InitializeControls gives each band its own theme color.
    ''' </summary>
    Friend WithEvents colNeedsResume As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colResumeDays As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colResumeOutOfCountry As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colIncludesWeekEnd As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPayWeekEnd As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colNWDWeekEnd As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colIncludesRestDay As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPayRestDay As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colNWDRestDay As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colIncludesHoliday As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPayHoliday As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colNWDHoliday As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' The notice-period spin edits are loaded from ResignationNoticeMonths and
    ''' TerminationNoticeMonths in BindDataRow.
    ''' </summary>
    Friend WithEvents txtResignationNoticeMonths As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Each check edit here is set from the Boolean flag of the same name on the loaded policy.
    ''' </summary>
    Friend WithEvents chkShowConflictWithColleagues As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkWeekendOverridesUnpaid As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAutoHoldOnLeaveSalary As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIncludeInAdvanceInPayroll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SvgImageBox1 As DevExpress.XtraEditors.SvgImageBox
    Friend WithEvents chkAllowFutureLeaves As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAllowPastLeaves As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPayASAPDays As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtTerminationNoticeMonths As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl

    Public Sub New()
        ' _RecordId is set to -1 before anything else, so a form built this way loads a new, empty
        ' policy unless the id is changed before loading.
        _RecordId = -1
        ' This call is required by Windows Form Designer.
        InitializeComponent()
        ' LocalizeMe must follow InitializeComponent, because before that call the label and group
        ' fields are Nothing and setting their Text would throw.
        LocalizeMe()
        ' Add any initialization after the InitializeComponent() call.
        Me.SetRTL
        ' Right-to-left layout is applied to the form, the General tab and each group container so
        ' nested controls follow the current language direction.
        tabGeneral.SetRTL
        grpFullInd.SetRTL
        grpLeavePolicy.SetRTL
        grpResignationInd.SetRTL
        grpSickLeaves.SetRTL
        tabGeneral.SetRTL
    End Sub

    Private Sub LocalizeMe()
        ' The second SetRes argument follows a pattern: ":" for field captions, " " for unit
        ' labels such as Days or Months, and an empty string for tab, group and column captions.
        tabGeneral.SetRes("General", "")

        ' Sick-leave labels join a fixed percentage with the localized word for Paid, for example
        ' "50% " plus the translation; they sit beside the matching txtSickPaid editors.
        lbl0PercPaid.Text = $"0% {Res.GetRes("Paid", "")}"
        lbl25PercPaid.Text = $"25% {Res.GetRes("Paid", "")}"
        lbl50PercPaid.Text = $"50% {Res.GetRes("Paid", "")}"
        lbl75PercPaid.Text = $"75% {Res.GetRes("Paid", "")}"
        lbl100PercPaid.Text = $"100% {Res.GetRes("Paid", "")}"

        lblAnnualLeaveBackward.SetRes("AnnualLeaveBackward", ":")
        lblAnnualLeaveForward.SetRes("AnnualLeaveForward", ":")
        lblAnnualLeaves.SetRes("AnnualLeave", ":")
        lblAnnualLeavesDue.SetRes("AnnualLeaveDueAfter", ":")
        lblAnnualLeaveDueDaysDischarge.SetRes("AnnualLeaveProvisionDueAfter", ":")
        lblDays1.SetRes("Days", " ")
        lblDays2.SetRes("Days", " ")
        lblDays3.SetRes("Days", " ")
        lblDays4.SetRes("Days", " ")
        lblDays5.SetRes("Days", " ")
        lblHours.SetRes("Hours", " ")
        lblIndemnityCeiling.SetRes("IndemnityCeiling", ":")
        lblMaxAccumulation.SetRes("MaxAccumulation", ":")
        lblMaxMonthlyDed.SetRes("MaxMonthlyDeduciton", ":")
        lblMinBankTransfer.SetRes("MinBankTransfer", ":")
        lblFixedDays.SetRes("FixedDays", ":")
        lblMonths.SetRes("Months", " ")
        lblMonths2.SetRes("Months", " ")
        lblShortLeave.SetRes("ShortLeave", ":")
        grpFullInd.SetRes("FullIndemnity", "")
        grpLeavePolicy.SetRes("LeavePolicy", "")
        grpResignationInd.SetRes("ResignationIndemnity", "")
        grpSickLeaves.SetRes("SickLeaves", "")
        grpWorkingDaysCalcMethod.SetRes("WorkingDaysCalcMethod", "")
        colDaysPerYear.SetRes("DaysPerYear", "")
        colFromYear.SetRes("FromYear", "")
        colFromYear2.SetRes("FromYear", "")
        colToYear.SetRes("ToYear", "")
        colToYear2.SetRes("ToYear", "")
        lblProbationPeriodDays.SetRes("ProbationPeriod", ":")
    End Sub

    Private Sub InitializeControls()
        Try
            ' The details bar gets the list control and the current _RecordId, so it reflects the
            ' same record that BindDataRow loads.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            ' Each lookup is filled from its LookupTypeEnum source before BindDataRow sets its
            ' EditValue to a stored id.
            ddlWorkDaysCalendarCalcMethod.FillLookup(LookupTypeEnum.WorkingDaysCalendarCalcMethod, False, "", True, True, -1, -1, "")
            ddlImage.FillLookup(LookupTypeEnum.Image, False, True, "", True, -1, -1, "")
            ddlContractSubType.FillLookup(LookupTypeEnum.ContractSubType, False, True, "", True, -1, -1, "")
            ddlADCalcMethod.FillLookup(LookupTypeEnum.ADCalcMethod, False, "", True, True, -1, -1, "")
            dtpOpeningDate.FormatAsDate()

            'Setting Weekend background color by editing the following line
            Call SetColor(colIncludesWeekEnd, ThemeColorType.Weekend)
            Call SetColor(colPayWeekEnd, ThemeColorType.Weekend)
            Call SetColor(colNWDWeekEnd, ThemeColorType.Weekend)

            'Setting Rest Day background color by editing the following line
            Call SetColor(colIncludesRestDay, ThemeColorType.RestDay)
            Call SetColor(colPayRestDay, ThemeColorType.RestDay)
            Call SetColor(colNWDRestDay, ThemeColorType.RestDay)

            'Setting Holiday background color by editing the following line
            Call SetColor(colIncludesHoliday, ThemeColorType.Holiday)
            Call SetColor(colPayHoliday, ThemeColorType.Holiday)
            Call SetColor(colNWDHoliday, ThemeColorType.Holiday)
            ' The leave-type column uses the Difference color, and both FromYear columns reuse the
            ' Weekend color to set them apart in their grids.
            Call SetColor(colLeaveType, ThemeColorType.Difference)
            Call SetColor(colFromYear, ThemeColorType.Weekend)
            Call SetColor(colFromYear2, ThemeColorType.Weekend)
        Catch ex As Exception
            ' Any setup failure is shown through SMessage and then swallowed, so the form stays
            ' open with whatever controls were already filled.
            Call SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            ' -1 is the new-record marker. Any other id is fetched from the service; -1 builds a
            ' fresh policy object locally.
            If _RecordId <> -1 Then

                ' The Using block disposes the service proxy as soon as the single row has been
                ' fetched.
                Using prxy = New WCFServiceProvider
                    obj = prxy.channel.PolicyGeneralRow(_RecordId, -1)
                End Using
                ' If the service returns Nothing, the editors keep their designer defaults, the
                ' title is left unchanged and the grids stay unbound because of the later guard.
                If obj IsNot Nothing Then
                    txtName.Text = obj.PolicyName
                    ddlImage.EditValue = obj.ImageIndex
                    dtpOpeningDate.DateTime = obj.OpeningDate
                    txtLeaveDayDivisionBy.EditValue = obj.LeaveDayDivisionBy
                    ddlContractSubType.EditValue = obj.ContractSubTypeId
                    ddlWorkDaysCalendarCalcMethod.EditValue = obj.WorkingDaysCalendarCalcMethodId
                    txtWorkingDaysCalendarFixed.EditValue = obj.WorkingDaysCalendarFixed
                    ddlADCalcMethod.EditValue = obj.ADCalcMethodId
                    txtADFixedDays.EditValue = obj.ADFixedDays
                    txtMaxAllowedNegativeLeaveBalance.EditValue = obj.MaxAllowedNegativeLeaveBalance

                    txtAnnualLeaveDays.Value = obj.AnnualLeaveDays
                    txtAnnualLeaveDueMonths.Value = obj.AnnualLeaveDueMonths
                    txtAnnualLeaveDueDaysDischarge.Value = obj.AnnualLeaveDueDaysInDischarge
                    txtMaternityDays.Value = obj.MaternityDays
                    txtMaximumIndemnityMonths.Value = obj.MaxIndemnityMonths
                    txtMaxAllowedVacationAccum.Value = obj.MaxAllowedVacationAccum
                    txtVacationBackward.Value = obj.VacationBackward
                    txtVacationForward.Value = obj.VacationForward
                    chkShowConflictWithColleagues.Checked = obj.ShowConflictWithColleagues
                    chkAutoHoldOnLeave.Checked = obj.AutoHoldOnLeave
                    chkAutoHoldOnDischarge.Checked = obj.AutoHoldOnDischarge
                    chkAutoHoldOnLeaveSalary.Checked = obj.AutoHoldOnLeaveSalary
                    chkIncludeInAdvanceInPayroll.Checked = obj.IncludeInAdvanceInPayroll
                    ' The deduction limit is stored as a fraction and shown as a percentage, so
                    ' 0.25 appears as 25 in the editor.
                    txtMaxMonthlyDeductionPerc.Value = obj.MaxMonthlyDeductionPerc * 100
                    txtMinBankTransfer.Value = obj.MinBankTransfer
                    txtShortLeaveHours.Value = obj.ShortLeaveHours
                    txtSickPaid0.Value = obj.SickPaid0
                    txtSickPaid100.Value = obj.SickPaid100
                    txtSickPaid25.Value = obj.SickPaid25
                    txtSickPaid50.Value = obj.SickPaid50
                    txtSickPaid75.Value = obj.SickPaid75
                    txtNSSCompanyPerc.Value = obj.NSSCompanyPerc
                    txtNSSEmployeePerc.Value = obj.NSSEmployeePerc
                    txtNSSMinimumSalary.Value = obj.NSSMinimumSalary
                    txtMinDaysToIncludePrevWorkingDays.Value = obj.MinDaysToIncludePrevWorkingDays
                    chkLeaveCanStartOrEndByWeekend.Checked = obj.LeaveCanStartOrEndByWeekend
                    txtProbationPeriodDays.Value = obj.ProbationPeriodDays
                    txtResignationNoticeMonths.Value = obj.ResignationNoticeMonths
                    txtTerminationNoticeMonths.Value = obj.TerminationNoticeMonths
                    chkWeekendOverridesUnpaid.Checked = obj.WeekendOverridesUnpaid
                    txtPayASAPDays.Value = obj.PayASAPDays
                    chkAllowPastLeaves.Checked = obj.AllowPastLeaves
                    chkAllowFutureLeaves.Checked = obj.AllowFutureLeaves

                    ' The record metadata goes to the details bar, and the title is a fixed
                    ' English prefix plus the policy name, for example "HR Policy: Standard".
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = "HR Policy: " & obj.PolicyName
                End If
            Else
                ' A new policy copies no fields into the editors, so they keep their designer
                ' values, and only its collections are used below.
                obj = New LORSAZO.Model.HR.PolicyGeneral
                ' A new record's title uses the localized "[New]" text instead of a policy name.
                Me.Text = "HR Policy " & Res.GetRes("[New]", "")
            End If
            ' In both the new and the existing branch, the three grids are bound to the policy's
            ' own collection properties, so grid rows are the items held by obj.
            If obj IsNot Nothing Then
                grdIndemnity.DataSource = obj.IndemnityPolicy
                grdResignation.DataSource = obj.ResignationPolicy
                grdPolicyLeave.DataSource = obj.LeavePolicy
            End If
        Catch ex As Exception
            ' Service or binding errors are reported and swallowed, leaving any editors already
            ' set with their loaded values.
            Call SMessage.Show(ex, "")
        End Try
    End Sub

End Class

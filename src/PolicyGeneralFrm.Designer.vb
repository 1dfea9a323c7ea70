Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Partial Class PolicyGeneralFrm
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents err As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider

    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl1 As GroupControl
    Friend WithEvents txtNSSMinimumSalary As SpinEdit
    Friend WithEvents LabelControl5 As LabelControl
    Friend WithEvents LabelControl3 As LabelControl
    Friend WithEvents LabelControl4 As LabelControl
    Friend WithEvents LabelControl2 As LabelControl
    Friend WithEvents txtNSSEmployeePerc As SpinEdit
    Friend WithEvents txtNSSCompanyPerc As SpinEdit
    Friend WithEvents LabelControl1 As LabelControl
    Friend WithEvents txtMinBankTransfer As SpinEdit
    Friend WithEvents lblMinBankTransfer As LabelControl
    Friend WithEvents LabelControl25 As LabelControl
    Friend WithEvents txtMaxMonthlyDeductionPerc As SpinEdit
    Friend WithEvents lblMaxMonthlyDed As LabelControl
    Friend WithEvents grpResignationInd As GroupControl
    Friend WithEvents grdResignation As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvResignation As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFromYear2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtYear2 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colToYear2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIndemnityPerc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtPerc As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents grpFullInd As GroupControl
    Friend WithEvents grdIndemnity As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvIndemnity As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFromYear As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtYear As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colToYear As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDaysPerYear As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtDays As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents lblMonths As LabelControl
    Friend WithEvents txtMaximumIndemnityMonths As SpinEdit
    Friend WithEvents lblIndemnityCeiling As LabelControl
    Friend WithEvents grpLeavePolicy As GroupControl
    Friend WithEvents txtAnnualLeaveDueDaysDischarge As SpinEdit
    Friend WithEvents LabelControl8 As LabelControl
    Friend WithEvents lblAnnualLeaveDueDaysDischarge As LabelControl
    Friend WithEvents chkAutoHoldOnDischarge As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblDays4 As LabelControl
    Friend WithEvents chkAutoHoldOnLeave As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtVacationForward As SpinEdit
    Friend WithEvents lblAnnualLeaveForward As LabelControl
    Friend WithEvents lblDays3 As LabelControl
    Friend WithEvents txtVacationBackward As SpinEdit
    Friend WithEvents lblAnnualLeaveBackward As LabelControl
    Friend WithEvents lblDays2 As LabelControl
    Friend WithEvents txtMaxAllowedVacationAccum As SpinEdit
    Friend WithEvents lblMaxAccumulation As LabelControl
    Friend WithEvents txtAnnualLeaveDueMonths As SpinEdit
    Friend WithEvents lblMonths2 As LabelControl
    Friend WithEvents lblAnnualLeavesDue As LabelControl
    Friend WithEvents lblDays5 As LabelControl
    Friend WithEvents txtAnnualLeaveDays As SpinEdit
    Friend WithEvents lblDays1 As LabelControl
    Friend WithEvents lblAnnualLeaves As LabelControl
    Friend WithEvents txtMaternityDays As SpinEdit
    Friend WithEvents grpSickLeaves As GroupControl
    Friend WithEvents txtSickPaid0 As SpinEdit
    Friend WithEvents lbl0PercPaid As LabelControl
    Friend WithEvents txtSickPaid25 As SpinEdit
    Friend WithEvents lbl25PercPaid As LabelControl
    Friend WithEvents txtSickPaid50 As SpinEdit
    Friend WithEvents lbl50PercPaid As LabelControl
    Friend WithEvents txtSickPaid75 As SpinEdit
End Class

Partial Class EmployeeFrm

    Private components As System.ComponentModel.IContainer
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colAffectsNSS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAllowanceName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdvMGRPAllowance As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grpIdentity As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpMaxAllowedVacationAccum As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpNSS As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpPassport As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblBlock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBuilding As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEntranceDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExpiryDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExpiryDate2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFlat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFloor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGovernate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIdNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIssueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblJaddah As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblJobTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblJobTitleAlt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLine1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLine2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNSSCompanyPerc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNSSEmployeePerc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPassportNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblResidency2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStreet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblType2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabAddress2Lines As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabAddressDetailed As DevExpress.XtraTab.XtraTabPage
End Class

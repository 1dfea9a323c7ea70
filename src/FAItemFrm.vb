' Holds the designer half of a partial form class that derives from XtraForm. It declares the
' form's editors, grids, tree lists, tabs and buttons as Friend WithEvents fields, and it releases
' the designer's component container when the form is disposed. Three more fields keep state for
' the form: a public list-control reference, a posting profile and the custody row in focus.
Imports LORSAZO.Model.Finance
Imports LORSAZO.Model.Common
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports LORSAZO.Model
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FAItemFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only a disposing call releases the container. A call from finalization (disposing False)
        ' leaves managed components alone, and a form with no container-held components skips this
        ' step.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in both cases, and it runs last, after the container's components are
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the class bind to these controls with Handles clauses.
    ''' Assigning a new instance to one of these fields moves those bindings to that instance.
    ''' </summary>
    Friend WithEvents DetailsBarCtl1 As DetailsBarCtl
    Friend WithEvents ddlStatus As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents ddlAssetCondition As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents btnGenerateAcqVhr As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGenerateDisposalVhr As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents qbAcqVhr As QBrowseFieldCtrl
    Friend WithEvents lblSalesDisposalPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDisposeSalePrice As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents qbSalesDisposalVhr As QBrowseFieldCtrl
    Friend WithEvents txtDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblVendorName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVendorName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tabCustody As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' The custody grid displays through grdvCustody, and the GridColumn fields that follow are
    ''' columns of a grid view.
    ''' </summary>
    Friend WithEvents grdCustody As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvCustody As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colRefName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFromDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colToDate As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are DevExpress in-cell editor definitions that grid columns can share,
    ''' rather than standalone controls placed on the form.
    ''' </summary>
    Friend WithEvents txtEmployeeName As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblDisposdSoldDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpDisposalSaleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblPurchaseDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpPurchaseDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFullyDeprcOn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFullyDeprcDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtCustodianName As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents txtItemNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblItemNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colRefType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddlRefType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents btnBarcodePrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabDeprcSetup As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents RepositoryItemSpinEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A tree-list lookup editor shows its dropdown through an inner TreeList, and the TreeList
    ''' fields declared here serve that role.
    ''' </summary>
    Friend WithEvents ddlLocation As DevExpress.XtraEditors.TreeListLookUpEdit
    Friend WithEvents TreeList1 As DevExpress.XtraTreeList.TreeList
    Friend WithEvents TreeListColumn1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents ddlCategory As DevExpress.XtraEditors.TreeListLookUpEdit
    Friend WithEvents TreeListLookUpEdit1TreeList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colLookupName As DevExpress.XtraTreeList.Columns.TreeListColumn

    ''' <summary>
    ''' Unlike the other state fields, this one is Public, so code outside the form can assign it.
    ''' </summary>
    Public lControl As ListCtl 'listcontrol of form calling
    ''' <summary>
    ''' Dim at class level makes this field private to the class, yet any method of the form can
    ''' reach it.
    ''' </summary>
    Dim objPostProfile As FAPostProfile
    ''' <summary>
    ''' This field is Nothing until code assigns it a custody item.
    ''' </summary>
    Dim CustodyFocusedRow As FAItemCustody

End Class

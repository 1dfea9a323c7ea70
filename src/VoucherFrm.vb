' Declares the designer-generated part of a DevExpress XtraForm for a finance voucher: the bar
' buttons for saving, posting, printing and other actions, status labels, header editors, tab
' pages, grid columns and repository editors it hosts. Dispose releases the designer's components
' container before the base form disposes itself. The Voucher being handled and the focused
' VoucherItem are kept in two plain fields.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports LORSAZO.Model
Imports LORSAZO.Model.Finance

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class VoucherFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose (disposing is True), not from the
        ' finalizer path, and only if the container was ever created, so a form built without
        ' components does not throw here.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on both paths, after this form's own components, so its
        ' handles are still released when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these items' events, and Friend opens them to code
    ''' anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents BarStaticItem6 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblPosted As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblSystemId As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem11 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblFiscalPeriod As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSavePost As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblVhrNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVhrNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents colSortNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSaveClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFind As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblCry3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCry2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCry1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarEditItem3 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarStaticItem10 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabLines As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabDocuments As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DocumentsCtrl1 As LORSAZO.DocumentsCtrl
    Friend WithEvents btnActions As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnPaymentSchedule As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSettlement As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Repository items such as this image combo and the calc and text editors below are editor
    ''' templates for grid cells, not controls placed on the form.
    ''' </summary>
    Friend WithEvents ddlAccountType As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colDocNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnDeferredRevenueTerms As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUnPost As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtAmount As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents btnSaveNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtAccountNo As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnReverse As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDuplicate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtSourceNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSource As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblSecured As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents chkIsSecured As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpSourceDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnExportToExcel As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The debit, credit and balance totals are spin editors rather than labels, so they hold
    ''' numeric values.
    ''' </summary>
    Friend WithEvents txtDebit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtCredit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtBalance As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents btnRecordInfo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colGLAccountNo As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Vhr is a public field with no property wrapper, so code outside the form can read or replace
    ''' the voucher, and doing so raises no event and runs no code.
    ''' </summary>
    Public Vhr As Voucher
    ''' <summary>
    ''' Dim at class level makes this field Private; it starts as Nothing until some code assigns a
    ''' line to it.
    ''' </summary>
    Dim FocusedRow As VoucherItem
End Class

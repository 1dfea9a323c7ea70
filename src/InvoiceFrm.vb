' Partial, designer-generated DevExpress form class that declares the invoice screen's shipping,
' product, warehouse, signature and recurring-schedule controls, and disposes its component
' container when the form is disposed. It also holds two public fields that other code can set and
' a private field for an InvoiceItem.
Imports LORSAZO.Model.Finance
Imports System.Windows.Forms
Imports LORSAZO.Model.Core
Imports LORSAZO.Model.Inventory

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class InvoiceFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose (disposing is True) and only if
        ' one was ever assigned, so a finalizer pass or a form without components skips it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path, so the base form always releases its own handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses, and Friend
    ''' leaves them reachable anywhere in the assembly.
    ''' </summary>
    Friend WithEvents txtShippingCost As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblShippingCost As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbShippingRefId As QBrowseFieldCtrl
    Friend WithEvents lblShippingRef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlShippingRef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ddlShippingCostMethod As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblShippingCostMethod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkShippingSameRef As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnShippingCostCalc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colShippingCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtShippingNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblShipmentNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtShippingNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblShipmentNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colProductNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnBarcodePrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPickingList As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Tree lookup editor whose drop-down is the TreeList on the next line, with a single declared
    ''' column.
    ''' </summary>
    Friend WithEvents ddlWarehouse As DevExpress.XtraEditors.TreeListLookUpEdit
    Friend WithEvents TreeListLookUpEdit1TreeList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colLookupName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents SignatureCtrl1 As SignatureCtrl
    ''' <summary>
    ''' Tab page for the recurrence settings: start and end dates, a never-expires switch and a
    ''' month interval spinner.
    ''' </summary>
    Friend WithEvents tabRecurring As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents dtpRecEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpRecStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkIsRecurring As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblRecEndingDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkRecNeverExpires As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRecEveryXMonths As DevExpress.XtraEditors.SpinEdit

    ''' <summary>
    ''' Nothing in this file assigns these fields; they stay at their defaults until other code sets
    ''' them.
    ''' </summary>
    Public TransType As fnTransType
    Public lControl As ListCtl
    Private FocusedRow As InvoiceItem

End Class

' Declares the designer-side part of a DevExpress leave form: editor, label, tab, grid and button
' fields, plus a Dispose override that releases the designer's component container. The other
' partial part of LeaveFrm can use these fields directly. Four fields after the controls hold form
' state: a ListCtl reference, a Leave object, an hrLeaveType value and a list of AttendanceStatus
' entries.
Imports LORSAZO.Model.HR
Imports System.ComponentModel
Imports LORSAZO.WCFInterface

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class LeaveFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer, because
        ' finalizers must not touch other managed objects; components stays Nothing when the
        ' designer created none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the form's own window resources are released
        ' whether or not a component container exists.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets Handles clauses bind to them; assigning a different
    ''' control to a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents tabNote As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ddlLeaveType As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' SpinEdit holds a numeric value, so the money and day fields in this group are read as
    ''' numbers rather than parsed from text.
    ''' </summary>
    Friend WithEvents txtBTLeaveDays As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblEntryVISA As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBTTicket As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblAirlineTicket As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBTHotel As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtBTDue As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblHotel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBTPerDiem As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtTotalExpenses As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblPerdiemPerDay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalExpenses As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBTAdvancedPayment As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblTotalPerdiem As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdvancedPayment As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBTVISA As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtBTTotalPerDiem As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblToCity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtToCity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLeaveType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabExpenses As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtLostBalance As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblLostBalance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNetBalance As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblNetBalance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colIsNonWorkingDay As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkIsPaid As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLeaveDays As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents chkIsResumed As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents rdoOutOfCountry As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents WfRequestInfo1 As WFRequestInfo
    Friend WithEvents chkIsExtension As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIncludePrevWorkingDays As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tabSummary As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdSummary As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvSummary As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colStatusS As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository lookup is a shared in-place editor definition that a grid column can use; it is
    ''' declared apart from the grid for that reason.
    ''' </summary>
    Friend WithEvents ddlAttendanceStatusIdS As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colLeaveSalaryS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWKMonthS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSickLeaveDeduction As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSickLeaveDayNum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnPay As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtTotalAmount As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents btnMedicalReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents txtResumeNote As DevExpress.XtraEditors.MemoEdit

    ''' <summary>
    ''' Public rather than Friend, so code outside this assembly can also read or replace it.
    ''' </summary>
    Public lControl As ListCtl

    ''' <summary>
    ''' Private to the form, so only LeaveFrm's own code can reach this Leave instance.
    ''' </summary>
    Private obj As Leave
    ''' <summary>
    ''' Despite the Id suffix, this field is typed hrLeaveType, so it holds that type's value, not a
    ''' plain number.
    ''' </summary>
    Public LeaveTypeId As hrLeaveType
    ''' <summary>
    ''' Dim at class level declares a Private field; it stays Nothing until it is assigned.
    ''' </summary>
    Dim lstStatus As List(Of AttendanceStatus)

End Class

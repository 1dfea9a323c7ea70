' Designer-side half of a DevExpress form for editing an HR candidate record, covering identity,
' position, organisational unit, job role, salary figures, contract and job-offer details, notes
' and attached documents. The other half of the partial class adds the behaviour. This half
' declares the child controls as fields and releases the designer's component container when the
' form is disposed. Two plain fields hold state shared across the class: a list control reference
' and the candidate model object.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports LORSAZO.Common
Imports LORSAZO.SysCodes

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CandidateFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is Nothing when no designer component needed it. When disposing
        ' is False, the call comes from finalization, so managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base XtraForm dispose runs on every path, including when components is Nothing, so
        ' the child controls and the window handle are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any part of this partial class bind handlers to these controls with Handles
    ''' clauses. Friend makes them reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents lblCountry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlCompany As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblCompany As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlSignatory As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblSignatory As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPosition3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPosition As DevExpress.XtraEditors.TextEdit
    Friend WithEvents rdoLanguage As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblStatus2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpIssueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblIssueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpNote As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents dtpJoiningDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblJoiningDate2 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' An ImageComboBoxEdit shows each status item with an optional image beside its text, unlike
    ''' the plain LookUpEdit dropdowns around it.
    ''' </summary>
    Friend WithEvents ddlJobOfferStatus As DevExpress.XtraEditors.ImageComboBoxEdit
    ''' <summary>
    ''' This is a custom control from the LORSAZO namespace, and only its declaration appears here.
    ''' </summary>
    Friend WithEvents DocumentsCtrl1 As LORSAZO.DocumentsCtrl
    Friend WithEvents lblContractTemplate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlContractTemplate As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnContractPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ddlContractType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblContractType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlShift As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblWorkingShift As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlIdType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblIdNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIdNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents qbOUId As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblOU As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbPosition As LORSAZO.QBrowseFieldCtrl
    Friend WithEvents lblPosition As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFullNameAlt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAltName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlTitle As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnPrintJobOffer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnConvertToEmployee As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents qbJobRole As LORSAZO.QBrowseFieldCtrl
    ''' <summary>
    ''' CalcEdit holds a numeric value and offers a dropdown calculator for entering it.
    ''' </summary>
    Friend WithEvents txtAchSalary As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblAchievement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAttSalary As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblAttendance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblJobRole As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtInterviewedBy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ddlJobPost As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddlPolicy As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' This is a Public field, so code outside the form can read or replace it. It stays Nothing
    ''' until something assigns it.
    ''' </summary>
    Public lControl As ListCtl
    ''' <summary>
    ''' The candidate model starts as Nothing, so any code that reads it must run after it is
    ''' assigned.
    ''' </summary>
    Private obj As Model.HR.Candidate

End Class

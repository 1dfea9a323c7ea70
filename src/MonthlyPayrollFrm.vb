' Designer-side declarations for a DevExpress form: the banded grid columns and bands, repository
' combo editors, check boxes and toolbar buttons, plus fields for the loaded payroll data, with a
' Dispose override that releases the designer's component container.
Imports System.ServiceModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFInterface

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MonthlyPayrollFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on an explicit dispose that has a container; a
        ' finalizer call (disposing False) skips them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are freed even when no
        ' container exists.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the class bind to these controls, and assigning a new
    ''' instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents ddlEmployeeStatus As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colIsCash As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colGrossBasicSalary As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents chkFreezeColumns As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colIsSecured As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents chkShowEmployeeInfo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colPolicy As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ddlPolicyId As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colIsSponsored As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCompanyLicenseName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents btnPostToHRPayments As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnStatistics As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bndSummary As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bndEmployeeInformation As DevExpress.XtraGrid.Views.BandedGrid.GridBand

    ''' <summary>
    ''' These start as Nothing until a method of the class assigns them.
    ''' </summary>
    Private objPayrollMonth As PayrollMonth
    Private lstPayroll As List(Of Payroll)

    Private lstTransType As List(Of TransType)
End Class

' Declares the parts of an attendance report form: plain grid columns for punches, readers,
' positions and departments, banded columns and bands for shift summaries and detailed shifts, an
' absence tab with its own grid, and in-place lookup and image editors. The constructor calls
' InitializeComponent before anything else, and until something assigns them the WithEvents fields
' hold Nothing. Disposal releases the designer's component container and then always runs the base
' form's disposal.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports LORSAZO.Model.HR

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class AttendanceReportFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The numeric suffixes keep otherwise identical column names distinct, since every field in
    ''' the class needs a unique name.
    ''' </summary>
    Friend WithEvents colPositionName3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPunchTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReaderName3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblRecords As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qbPosition As QBrowseFieldCtrl
    Friend WithEvents ddlOU As STreelistLookupEdit
    Friend WithEvents lblPosition As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDepartment As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Banded columns are placed under a GridBand, unlike the plain GridColumn fields, which sit
    ''' directly in an ordinary GridView.
    ''' </summary>
    Friend WithEvents colPositionName2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colOUName2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colPositionName1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colOUName1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents bndSummaryShift1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bndSummaryShift2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bndOverall As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    ''' <summary>
    ''' The absence tab page carries its own GridControl and GridView pair.
    ''' </summary>
    Friend WithEvents tabAbsense As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdAbsense As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvAbsense As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colEmployeeNo4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmployeeName4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdNumber4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOUName4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPositionName4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCreatedOn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colShiftDayTypeId As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colShiftDayTypeCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colShiftId As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    ''' <summary>
    ''' Repository items are in-place editors assigned to columns; a lookup edit shows display text
    ''' for a stored ID value, such as a shift or leave status.
    ''' </summary>
    Friend WithEvents ddlShift As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colLeaveStatusId As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ddlLeaveStatus As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents bndWKDate As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bndDetailedShift1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents bndDetailedShift2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDistance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsEPunch As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' An image combo box shows a chosen image for each value instead of raw text.
    ''' </summary>
    Friend WithEvents ddlEPunch As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
    Friend WithEvents colIsAssignedOU As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Both lists start as Nothing, so any code that reads them must first assign a list.
    ''' </summary>
    Private lstSummary As List(Of Attendance)
    Private lstStatus As List(Of AttendanceStatus)

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraForm overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True; on the finalizer path they
        ' must not be touched, and the container stays Nothing if no component was ever added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not the container existed, so the form's own resources are released in
        ' every case.
        MyBase.Dispose(disposing)
    End Sub
End Class

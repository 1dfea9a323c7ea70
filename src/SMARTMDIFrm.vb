' Designer half of an MDI host form built on DevExpress's XtraForm. It releases the designer
' component container on disposal and declares the form's bar items, rating, text and picture
' editors, image collections, alert control and workspace manager. It also holds private state for
' loading, timing, nav bar focus, icon size and alert and notification tracking.
Imports DevExpress.XtraNavBar
Imports LORSAZO.Model.Utility

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SMARTMDIFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose; during finalization disposing is
        ' False and managed objects are left alone, and components stays Nothing when no designer
        ' component needed a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form always frees its own handle and child controls
        ' after the container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' WithEvents lets methods bind to these items' events through Handles clauses.
    ''' </summary>
    Friend WithEvents btnLicensedTo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblTimer As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents imgNotifications As DevExpress.Utils.SvgImageCollection
    Friend WithEvents imgUser As DevExpress.Utils.SvgImageCollection
    Friend WithEvents btnSecurity As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRating As DevExpress.XtraBars.BarEditItem
    Friend WithEvents itmRating As DevExpress.XtraEditors.Repository.RepositoryItemRatingControl
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemRatingControl1 As DevExpress.XtraEditors.Repository.RepositoryItemRatingControl
    Friend WithEvents BarEditItem3 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnSwitchUser As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItem5 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents btnRowHeight As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSmartMenu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents WorkspaceManager1 As DevExpress.Utils.WorkspaceManager
    Friend WithEvents svgDrawer As DevExpress.Utils.SvgImageCollection
    Friend WithEvents svgSearchType As DevExpress.Utils.SvgImageCollection
    Friend WithEvents btnLORSAZOWebsite As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AlertControl1 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents imgAlert As DevExpress.Utils.ImageCollection
    Friend WithEvents btnUsers As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPermissions As DevExpress.XtraBars.BarButtonItem

    Private FormLoading As Boolean
    Private CurrentTime As Model.Common.SystemDateTime

    Public lstDrawerForms As List(Of Model.Utility.utForm)
    Private tmr As Stopwatch
    Public _IsLogout As Boolean
    ''' <summary>
    ''' NavBarItem and NavBarGroup need no qualifier because of the DevExpress.XtraNavBar import.
    ''' </summary>
    Private FocusedItem As NavBarItem
    Private FocusedNavBarGroup As NavBarGroup
    Private ISize As IconSize
    Private IsAlertShowed As Boolean
    Private NotificationsCount As Integer

End Class

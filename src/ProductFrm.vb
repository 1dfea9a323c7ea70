' Designer-side half of a product form built on the DevExpress XtraForm. It declares a dimensions
' tab with four numeric spin editors and their labels, and fields for a list control, a product
' and the focused variation and child rows. Its Dispose override releases the designer component
' container before the base form is disposed.
Imports LORSAZO.Model.Inventory
Imports LORSAZO.Model.Core
Imports LORSAZO.Model
Imports LORSAZO.Model.BO
Imports LORSAZO.WCFInterface
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.XtraExport
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit dispose and only if it was created, so
        ' finalizer calls and forms without components skip it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabDimensions As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Each SpinEdit takes a numeric entry, one per dimension.
    ''' </summary>
    Friend WithEvents txtWeight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtHeight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtWidth As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtLength As DevExpress.XtraEditors.SpinEdit

    ''' <summary>
    ''' Public, so code outside the form can set or read it.
    ''' </summary>
    Public lControl     As ListCtl
    ''' <summary>
    ''' A class-level Dim is Private and stays Nothing until assigned.
    ''' </summary>
    Dim obj             As Product

    ''' <summary>
    ''' Both focus fields start as Nothing, so code reading them must allow for no row being
    ''' focused.
    ''' </summary>
    Dim FocusedRow As ProductVariation
    Dim FocusedRowChild As ProductChild

End Class

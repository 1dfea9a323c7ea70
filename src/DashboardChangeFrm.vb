' Shows the current user's dashboards in a grid and lets the user open one, create one or delete
' one. BindData loads the list from the WCF service and refocuses the dashboard last opened, whose
' id is kept in Reg. OpenDashboard saves the chosen id back to Reg, opens a DashboardFrm as an MDI
' child and closes this form. The New button collects details in DashboardDetailsFrm first. Delete
' calls ListHelper and reloads the grid.
Imports DevExpress.XtraGrid.Views.Grid
Imports LORSAZO.Model

Public Class DashboardChangeFrm
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        btnCancel.SetRes("Cancel", "")
        btnOK.SetRes("OK", "")
        Me.SetRes("DashboardSelection", "")
    End Sub

    Private _DashboardId As Integer
    Public Property DashboardId() As Integer
        Get
            Return _DashboardId
        End Get
        Set(value As Integer)
            _DashboardId = value
        End Set
    End Property

    Private Sub DashboardChangeFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call BindData()
    End Sub
    Private Sub BindData()
        ' -1 is the default when nothing is stored, so no row gets focus on first use.
        DashboardId = CInt(Reg.Get("DashboardId", "-1"))

        Dim lst As List(Of Common.Dashboard)

        Using wcf As New WCFReference.WCFServiceProvider()
            lst = wcf.channel.DashboardList(CurrentUser.UserId, False)
        End Using

        grdDash.DataSource = lst

        If (DashboardId <> -1 AndAlso lst.Exists(Function(x) x.DashboardId = DashboardId)) Then
            ' FindIndex gives a data-source index, and GetRowHandle turns it into a grid row
            ' handle, which may differ once the view is sorted.
            Dim RowHandle As Integer = grdvDash.GetRowHandle(lst.FindIndex(Function(x) x.DashboardId = DashboardId))
            Call SetFocus(RowHandle)
        End If
    End Sub
    Private Sub SetFocus(RowHandle As Integer)
        grdvDash.FocusedRowHandle = RowHandle
        ' Clearing first leaves the restored row as the only selected one.
        grdvDash.ClearSelection()
        grdvDash.SelectRow(RowHandle)
    End Sub
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        DashboardId = -1

        Using frm As New DashboardDetailsFrm
        If (frm.ShowDialog() = DialogResult.OK) Then

            Dim obj As Common.Dashboard = frm.obj
            ' New dashboards start with period 4 and a range from 1 January to 31 December of the
            ' current year.
            obj.PeriodId = 4
            obj.FromDate = New Date(Today.Year, 1, 1)
            obj.ToDate = New Date(Today.Year, 12, 31)
            Dim myFrm = New DashboardFrm
            myFrm.Tag = "coDashboard"
            myFrm.Text = obj.DashboardName
            myFrm.MdiParent = LORSAZO.MDIForm
            ' Receives the unsaved object with id -1, whereas OpenDashboard passes a real id and
            ' no object.
            myFrm.DashboardId = -1
            myFrm.obj = obj
            Me.Hide()
            myFrm.Show()
            Me.Close()
        End If
        End Using
    End Sub
    Private Sub OpenDashboard()
        Dim obj = CType(grdvDash.GetFocusedRow(), Common.Dashboard)
        If obj IsNot Nothing Then
            DashboardId = obj.DashboardId
            ' Stored so the next BindData refocuses this dashboard.
            Reg.Set("DashboardId", CStr(DashboardId))
            Dim myFrm = New DashboardFrm
            myFrm.Tag = "coDashboard"
            myFrm.Text = ""
            myFrm.MdiParent = LORSAZO.MDIForm
            myFrm.DashboardId = DashboardId
            myFrm.obj = Nothing
            Me.Close()
            myFrm.Show()
        End If
    End Sub
    Private Sub grdDash_DoubleClick(sender As Object, e As EventArgs) Handles grdDash.DoubleClick
        Call OpenDashboard()
    End Sub
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        OpenDashboard()
    End Sub
    Private Sub grdDash_KeyDown(sender As Object, e As KeyEventArgs) Handles grdDash.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            Call OpenDashboard()
        ElseIf (e.KeyCode = Keys.Delete AndAlso grdvDash.GetFocusedRow() IsNot Nothing) Then
            Dim obj = CType(grdvDash.GetFocusedRow(), Common.Dashboard)
            Dim bln = ListHelper.DeleteOrRestoreRecord(Common.ListType.Dashboard, "DashboardId", obj.DashboardId.ToString, obj.DashboardName, True, -1)
            ' Reloads only when the helper reports success, so the grid stays unchanged when a
            ' delete is declined or fails.
            If bln Then
                BindData()
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


End Class

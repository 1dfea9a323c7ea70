' Shows the current company's reporting hierarchy, as of today, as an org chart diagram. The
' refresh button fetches records through the WCF service and binds them to the diagram's org chart
' controller, which builds nodes and links from each record's UserId and ReportingTo values. The
' layout option editors and the property grid all call RelayoutDiagram, which copies the editor
' values into the diagram's org chart layout options and reapplies the layout. Relayout is skipped
' until a refresh has succeeded.
Imports DevExpress.Diagram.Core
Imports DevExpress.Diagram.Core.Layout
Imports DevExpress.XtraDiagram
Imports LORSAZO.Model.HR
Imports LORSAZO.WCFReference

Public Class OrgChartFrm 

    ''' <summary>
    ''' Set only after a successful fetch and bind, and never cleared. RelayoutDiagram checks it so
    ''' that the layout is not applied to an empty diagram.
    ''' </summary>
    Private IsLoaded As Boolean = False

    Private Sub OrgChartFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load 
        ' Any relayout this change triggers is skipped, because IsLoaded is still False at this
        ' point.
        txtTreeLevelCount.Value = 5
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            Dim orgChartList As List(Of OrgChart)
            Using client As New LORSAZO.WCFReference.WCFServiceProvider
                ' The client is disposed at End Using, and the fetched list is bound afterward.
                orgChartList = client.channel.OrgChartList(CurrentUser.CurrentCompany.CompanyId, Today())
            End Using 
            ' Each record's ReportingTo is matched to another record's UserId to form a
            ' parent-child link.
            DiagramOrgChartController1.KeyMember = "UserId"
            DiagramOrgChartController1.ParentMember = "ReportingTo"
            DiagramOrgChartController1.DataSource = orgChartList
            ' Reached only if the fetch and the binding did not throw. On failure the error is
            ' shown and IsLoaded keeps its previous value.
            IsLoaded = True

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub PropertyGridControl1_CellValueChanged(sender As Object, e As DevExpress.XtraVerticalGrid.Events.CellValueChangedEventArgs) Handles PropertyGridControl1.CellValueChanged
        RelayoutDiagram() 
    End Sub

    Protected Sub RelayoutDiagram()
        If DiagramControl1 IsNot Nothing AndAlso IsLoaded = True Then
            With DiagramControl1.OptionsOrgChartLayout
                .TipOverDirection = CType(grpTipOverDirection.EditValue, TipOverDirection)
                .TipOverOffsetMode = CType(grpTipOverOffsetMode.EditValue, TipOverOffsetMode)
                .TreeAlignment = CType(grpTreeAlignment.EditValue, Alignment)
                ' CInt rounds a fractional spin value to the nearest integer, with halves going to
                ' the even value, so 2.5 becomes 2.
                .TreeLevelCount = CInt(txtTreeLevelCount.Value)
            End With
            DiagramControl1.ApplyOrgChartLayout()
            ' Lets the form process pending messages, such as repaints, before the handler
            ' returns.
            Application.DoEvents()
        End If
    End Sub

    Private Sub DiagramControl1_ItemInitializing(ByVal sender As Object, ByVal e As DiagramItemInitializingEventArgs) Handles DiagramControl1.ItemInitializing
        Dim connector As DiagramConnector = TryCast(e.Item, DiagramConnector)
        If connector IsNot Nothing Then
            ' Each connector is set to straight as it is created, so links are drawn as straight
            ' lines.
            connector.Type = ConnectorType.Straight
        End If
    End Sub

    Private Sub grpDirection_SelectedIndexChanged(sender As Object, e As EventArgs) Handles grpTipOverOffsetMode.SelectedIndexChanged, grpTipOverDirection.SelectedIndexChanged, grpTreeAlignment.SelectedIndexChanged
        RelayoutDiagram()
    End Sub

    Private Sub txtTreeLevelCount_EditValueChanged(sender As Object, e As EventArgs) Handles txtTreeLevelCount.EditValueChanged
        RelayoutDiagram()
    End Sub

End Class

' Shows lookup types in a grid and, when a data row gains focus, loads that type's lookup entries
' from the WCF service into a second grid. Loading the form fills the type grid and the
' image-index dropdown, and any exception is shown in a message rather than rethrown.
Imports LORSAZO.Lookups
Imports LORSAZO.ImageCollectionMdl
Public Class LookupsFrm

#Region "Form Events"
    Private Sub LookupsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        FillLookupTypes()
    End Sub

#End Region

#Region "Methods"
    Private Sub FillLookupTypes()
        Try
            Dim LookupTypes As List(Of LORSAZO.Model.Common.LookupType)
            Using proxy As New WCFReference.WCFServiceProvider
                ' Each service call opens its own proxy, which Using disposes even if the call
                ' throws.
                LookupTypes = proxy.channel.LookupTypeList(False)
            End Using
            grdLookupTypes.DataSource = LookupTypes
            ' Any groups in the view start expanded, so every type row is visible at once.
            grdvLookupTypes.ExpandAllGroups()


            FillLookup(ddlImageIndex, Model.Common.LookupTypeEnum.ImageIndex, False, True, "", True, -1, -1, "")
            ddlImageIndex.SmallImages = GetSVGImageCollection()
        Catch ex As Exception
            LORSAZO.SMessage.Show(ex, "")
        End Try
    End Sub

#End Region

#Region "Grid Events"
    Private Sub grdvLookupTypes_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdvLookupTypes.FocusedRowChanged
        Try
            ' With no focused row or a group row focused, nothing is fetched and the lookup grid
            ' keeps its previous data.
            If grdvLookupTypes.GetFocusedRow IsNot Nothing AndAlso Not grdvLookupTypes.IsGroupRow(grdvLookupTypes.FocusedRowHandle) Then
                Dim LookupType As LORSAZO.Model.Common.LookupType = grdvLookupTypes.GetFocusedRow
                Dim Lookups As List(Of LORSAZO.Model.Common.Lookup)
                Using proxy As New WCFReference.WCFServiceProvider
                    Lookups = proxy.channel.LookupList(LookupType.LookupTypeId, False)
                End Using
                grdLookupData.DataSource = Lookups
            End If
        Catch ex As Exception
            LORSAZO.SMessage.Show(ex, "")
        End Try
    End Sub

#End Region

End Class

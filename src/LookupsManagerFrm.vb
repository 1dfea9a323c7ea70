' Shows lookup types in a grouped grid and links the focused type to ListCtl1. On load the types
' come from a WCF channel and all grid groups are expanded. Focusing a data row passes its
' LookupTypeId to ListCtl1 and rebinds it.
Imports LORSAZO.Model
Imports LORSAZO.Model.Common

Public Class LookupsManagerFrm

#Region "Properties"

#End Region

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ListCtl1._ListType = ListType.enuNone
        ' ListCtl1 is loaded with enuNone here; it gets a lookup type id only when a grid row is
        ' focused.
        ListCtl1.LoadListControl()

        With Me.SplitContainerControl1
            .SetRTL()
            .Panel1.SetRTL()
            .Panel2.SetRTL()
        End With
    End Sub

#Region "Form"

    Private Sub LookupsManagerFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The grid view is set up before FillLookupTypes assigns its data source.
        grdvLookupTypes.InitiateGridView(-1)

        FillLookupTypes()
    End Sub

    Private Sub FillLookupTypes()
        Try
            Dim lstLookupTypes As List(Of LookupType)
            Using wcf As New WCFReference.WCFServiceProvider
                ' The provider is disposed before the grid is bound.
                lstLookupTypes = wcf.channel.LookupTypeList(False)
            End Using
            grdLookupTypes.DataSource = lstLookupTypes
            grdvLookupTypes.ExpandAllGroups()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub


#End Region

    Private Sub grdvLookupTypes_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdvLookupTypes.FocusedRowChanged
        Try
            ' Group rows are skipped, so ListCtl1 keeps its previous binding.
            If grdvLookupTypes.GetFocusedRow() IsNot Nothing AndAlso Not grdvLookupTypes.IsGroupRow(grdvLookupTypes.FocusedRowHandle) Then
                Dim lookupType = CType(grdvLookupTypes.GetFocusedRow(), LookupType)

                ListCtl1._LookupTypeId = lookupType.LookupTypeId
                ' The id must be set before BindData so the new type is used.
                ListCtl1.BindData(True)
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
End Class

' Edits a list of dimension entries, each with a value and an optional percentage, in a grid.
' BindData builds the grid's BindingList from DimensionValues, so DimensionValues must be set
' first. In the F1 and Delete key handlers, users pick a dimension or value, or clear a value.
' GetData then reads the edited rows back. FocusedRow caches the focused row and is refreshed on
' focus changes and new-row creation.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base

Public Class DimensionsCtrl
    Public DimensionValues As List(Of Model.Finance.ObjectDimension)
    Private Sub LocalizeMe()
        SetRes(colDimensionName, "Dimension", "")
        SetRes(colValueText, "Value", "")
        SetRes(colPercValue, "PercValue", "")
    End Sub
    Private _WithPerc As Boolean = False
    Public Property WithPerc As Boolean
        Get
            Return _WithPerc
        End Get
        Set(value As Boolean)
            _WithPerc = value
            ' The value column always goes to visible index 1, and the percentage column takes
            ' index 2 only when it is shown.
            colPercValue.Visible = value
            colValueText.VisibleIndex = 1
            If value Then
                colPercValue.VisibleIndex = 2
            End If
        End Set
    End Property
    Private _AllowAddNew As Boolean
    Public Property AllowAddNew As Boolean
        Get
            Return _AllowAddNew
        End Get
        Set(value As Boolean)
            _AllowAddNew = value
            ' With add-new on, the grid shows an empty new-item row at the bottom.
            If value Then
                grdView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
            Else
                grdView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None
            End If
        End Set
    End Property
    Private _ReadOnly As Boolean
    Public Property IsReadOnly As Boolean
        Get
            Return _ReadOnly
        End Get
        Set(value As Boolean)
            _ReadOnly = value
            grdView.OptionsBehavior.Editable = Not value
        End Set
    End Property
    ''' <summary>
    ''' In add-new mode each entry is copied into a new ObjectDimension, so grid edits do not change
    ''' the objects in DimensionValues. Otherwise it loads the current company's dimension list from
    ''' the service and writes values onto matching DimensionIds. Dimensions without a stored value
    ''' stay blank.
    ''' </summary>
    Public Sub BindData()
        Dim al As BindingList(Of Model.Finance.ObjectDimension)
        If AllowAddNew Then
            al = New BindingList(Of Model.Finance.ObjectDimension)
            For Each dimension As Model.Finance.ObjectDimension In DimensionValues
                Dim de = New Model.Finance.ObjectDimension() With {.DimensionId = dimension.DimensionId, .DimensionName = dimension.DimensionName, .ValueId = dimension.ValueId, .ValueText = dimension.ValueText, .PercValue = dimension.PercValue}
                al.Add(de)
            Next

        Else
            Using proxy As New WCFReference.WCFServiceProvider
                al = proxy.channel.DimensionListEntry(CurrentUser.CurrentCompany.CompanyId)
            End Using
            For Each dim_ As Model.Finance.ObjectDimension In DimensionValues
                Dim dimen = al.FirstOrDefault(Function(x) x.DimensionId = dim_.DimensionId)
                ' Entries whose DimensionId is not in the service list are skipped, so they never
                ' reach the grid.
                If dimen Is Nothing Then Continue For
                dimen.ValueId = dim_.ValueId
                dimen.ValueText = dim_.ValueText
                dimen.PercValue = dim_.PercValue
            Next
        End If
        grdDimensions.DataSource = al

    End Sub
    ''' <summary>
    ''' This relies on BindData having set the DataSource to a BindingList. Rows flagged IsDeleted
    ''' by the Delete key, or with ValueId -1, are left out of the result.
    ''' </summary>
    Public Function GetData() As List(Of Model.Finance.ObjectDimension)
        Dim res = CType(grdDimensions.DataSource, BindingList(Of Model.Finance.ObjectDimension))
        Dim result = (From x In res
                     Where x.IsDeleted = False And x.ValueId <> -1
                     Select x).ToList
        Return result
    End Function

    ''' <summary>
    ''' This is set by RefreshFocusedRow and also by the value picker. The dimension picker writes
    ''' to it, so it must point at the grid row being edited.
    ''' </summary>
    Private FocusedRow As Model.Finance.ObjectDimension
    Private Sub grdView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdView.KeyDown
        If e.KeyCode = Keys.F1 Then
            Select Case grdView.FocusedColumn.Name
                Case colDimensionName.Name
                    ' Choosing a dimension is only possible when new rows are allowed. Otherwise
                    ' the dimension list comes fixed from the service.
                    If AllowAddNew Then
                        Dim res As QBrowseResult = QBrowse.ShowListView(Model.Common.ListType.ObjectDimension, -1, -1, -1, -1, True)
                        If Not res Is Nothing Then
                            If IsNothing(FocusedRow) Then
                                ' With no row focused, a blank entry is appended and re-read as
                                ' focused, so the picked dimension has a row to land in.
                                CType(grdDimensions.DataSource, BindingList(Of Model.Finance.ObjectDimension)).Add(New Model.Finance.ObjectDimension)
                                RefreshFocusedRow()
                            End If
                            RefreshFocusedRow()
                            FocusedRow.DimensionId = res.QValue
                            FocusedRow.DimensionName = res.QText
                            FocusedRow.IsDeleted = False
                            grdView.RefreshData()
                        End If
                    End If
                Case colValueText.Name
                    If Not grdView.GetFocusedRow() Is Nothing Then
                        ' The value picker takes the row straight from the grid rather than
                        ' trusting the cached FocusedRow.
                        FocusedRow = CType(grdView.GetFocusedRow(), Model.Finance.ObjectDimension)
                        Dim dvf As New DimensionValueFrm() With {.DimensionId = FocusedRow.DimensionId}
                        ' Only on OK are the chosen value and text written back. Setting IsDeleted
                        ' to False undoes an earlier Delete.
                        If dvf.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            FocusedRow.ValueId = dvf.SelectedValue
                            FocusedRow.ValueText = dvf.SelectedText
                            FocusedRow.IsDeleted = False
                            grdView.RefreshData()
                        End If
                    End If
            End Select
        ElseIf e.KeyCode = Keys.Delete Then
            ' Delete acts only in the value column and only on an existing row.
            If grdView.FocusedColumn.Name = colValueText.Name Then
                If Not grdView.GetFocusedRow() Is Nothing Then

                    Dim fr = CType(grdView.GetFocusedRow(), Model.Finance.ObjectDimension)
                    fr.ValueText = ""
                    ' ValueId is not changed here. The IsDeleted flag alone makes GetData drop the
                    ' row.
                    fr.IsDeleted = True
                    grdView.RefreshData()
                End If
            End If
        End If
    End Sub

    Private Sub grdView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles grdView.InitNewRow
        RefreshFocusedRow()
    End Sub

    Private Sub grdView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles grdView.FocusedRowChanged
        RefreshFocusedRow()
    End Sub
    ''' <summary>
    ''' A failed cast or lookup is shown to the user through SMessage instead of being thrown to the
    ''' grid event.
    ''' </summary>
    Private Sub RefreshFocusedRow()
        Try
            FocusedRow = CType(grdView.GetRow(grdView.FocusedRowHandle), Model.Finance.ObjectDimension)
        Catch ex As System.Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub DimensionsCtrl_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This skips localization and grid setup while the control is in the designer.
        If DesignMode Then Exit Sub

        LocalizeMe()

        InitiateGridView(grdView, -1)

    End Sub
End Class

Imports DevExpress.XtraNavBar

''' <summary>
''' Value and display text of one chosen record.
''' </summary>
Public Class QBrowseResult
    Public Property QValue As Integer
    Public Property QText As String
End Class
Public Class QBrowse
    ''' <summary>
    ''' static method to show list view as quick browse
    ''' </summary>
    ''' <param name="ListType">Module list type text</param>
    ''' <param name="LookupTypeId">LookupTypeId optional parameter</param>
    ''' <param name="Param1">Optional First Filter like JobId, COA Ref Type Id</param>
    ''' <param name="Param2">Optional Sec Filter Ref Type Id</param>
    ''' <param name="CompanyId">Optional Company Id</param>
    ''' <returns>QBrowseResult like where result.QValue to return selected Value member and result.QText to get selected display sdm user names for example</returns>
    Public Shared Function ShowListView(ByVal ListType As Model.Common.ListType, Optional ByVal LookupTypeId As Integer = -1, Optional ByVal Param1 As Integer = -1, Optional ByVal Param2 As Integer = -1, Optional ByVal CompanyId As Integer = -1, Optional ActiveOnly As Boolean = True) As QBrowseResult
        ' A single-select browse returns a record only when exactly one is chosen. Nothing, an
        ' empty list or several rows all give Nothing.
        Dim result As List(Of QBrowseResult) = FormsHelper.OpenListForm("", ListType, "Quick Browse", True, LookupTypeId, Param1, Param2, CompanyId, False, ActiveOnly)
        If result IsNot Nothing AndAlso result.Count = 1 Then
            Return result.Item(0)
        Else
            Return Nothing
        End If
    End Function

    Public Shared Function ShowListViewMultiSelect(ByVal ListType As Model.Common.ListType, Optional ByVal LookupTypeId As Integer = -1, _
                                                   Optional ByVal Param1 As Integer = -1, Optional ByVal Param2 As Integer = -1, _
                                                   Optional ByVal CompanyId As Integer = -1, Optional ActiveOnly As Boolean = True) As List(Of QBrowseResult)
        ' The list is passed through without the count check that ShowListView applies.
        Return FormsHelper.OpenListForm("", ListType, "Quick Browse", True, LookupTypeId, Param1, Param2, CompanyId, True, ActiveOnly)
    End Function

    ''' <summary>
    ''' static method to show tree list view as quick browse
    ''' </summary>
    ''' <param name="ListType">list type text for method</param>
    ''' <param name="Param1">Optional First Filter for Active Company Id in payroll item formula to open as quick browse</param>
    ''' <returns>QBrowseResult like where result.QValue to return selected Value member and result.QText to get selected display sdm user names for example</returns>
    Public Shared Function ShowTreeView(ByVal ListType As Model.Common.ListType, Optional ByVal Param1 As Integer = -1, Optional CompanyId As Integer = -1) As QBrowseResult
        Return FormsHelper.OpenTreeListForm("", ListType, "", True, Param1, CompanyId)
    End Function
    ''' <summary>
    ''' get text of QBrowse list type
    ''' </summary>
    ''' <param name="ListType">Module list type text</param>
    ''' <param name="QBValue">QBValue of any record</param>
    ''' <returns>Text of this record for example given project id return project name</returns>
    Public Shared Function GetQBText(ByVal ListType As Model.Common.ListType, ByVal QBValue As Integer) As String
        ' A new proxy is opened for each lookup. Returning inside Using still disposes it.
        Using wcfProxy As New WCFReference.WCFServiceProvider
            Return wcfProxy.channel.GetQBText(ListType, QBValue)
        End Using
    End Function
    ''' <summary>
    ''' The filters are set before ShowDialog. Only an OK result returns the list, and any other
    ''' result gives Nothing.
    ''' </summary>
    Public Shared Function ShowListViewProducts(ByVal TargetId As Model.Inventory.ProductListTargetEnum, WarehouseId As Integer, VendorId As Integer) As List(Of Model.Inventory.Product)
        Using frm As New LORSAZO.ProductsListFrm
        frm.WarehouseId = WarehouseId
        frm.TargetId = TargetId
        frm.VendorId = VendorId
        If frm.ShowDialog() = DialogResult.OK Then
            Return frm.lstQBrowseResult
        Else
            Return Nothing
        End If
        End Using
    End Function
End Class

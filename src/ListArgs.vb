''' <summary>
''' What a list asks the server for (ListHelper.GetListData) and which record a details form opens
''' (ListHelper.OpenDetailsForm). Ids and parameters left at -1 send no filter.
''' </summary>
Public Class ListArgs
    Public Property ListType As Model.Common.ListType
    ''' <summary>
    ''' -1 opens a new record.
    ''' </summary>
    Public Property SelectedRecordId As Integer = -1
    Public Property WithDeleted As Boolean = False
    ''' <summary>
    ''' The selected record is a deleted one, so its details form opens without save buttons.
    ''' </summary>
    Public Property IsDeleted As Boolean = False
    Public Property CompanyId As Integer = -1
    Public Property FromDate As Date
    Public Property ToDate As Date
    Public Property Param1 As Integer = -1
    Public Property Param2 As Integer = -1
    Public Property ActiveOnly As Boolean = False
    Public Property RefId As Integer = -1
    Public Property RefTypeId As Integer = -1
    Public Property SecuredOnly As Boolean = False
    Public Property ShowAll As Boolean = False
    Public Property LookupTypeId As Integer = -1
    ''' <summary>
    ''' The list the details form belongs to (navigation and refresh after save); Nothing when the
    ''' form is opened out of a list.
    ''' </summary>
    Public Property ListControl As ListCtl
    Public Property TreeListControl As TreeListCtl
End Class

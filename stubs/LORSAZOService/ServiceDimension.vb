' Part of the replacement for the LORSAZO application server (the real one can't be had here): dimensions and the
' tree of their values, kept inside the dimension record.
Imports System.ComponentModel
Imports LORSAZO.Model.Finance

Partial Public Class Service

    ''' <summary>Stores the dimension: values marked deleted go, new values (ids of 0 or less) get ids.</summary>
    Public Function DimensionSave(Obj As FDimension, UserId As Integer) As Integer Implements ISCOBALService.DimensionSave
        Dim values = If(Obj.DimensionValues, New List(Of FDimensionValue)).Where(Function(x) Not x.IsDeleted).ToList()
        Dim nextId = AllDimensionValues().Select(Function(x) x.DimensionValueId).DefaultIfEmpty(0).Max()
        For Each v In values.Where(Function(x) x.DimensionValueId <= 0)
            nextId += 1
            v.DimensionValueId = nextId
        Next
        Obj.DimensionValues = values
        Return CInt(XSave("DimensionSave", Obj, UserId))
    End Function

    ''' <summary>The values of every stored dimension, which keeps them inside itself.</summary>
    Private Shared Function AllDimensionValues() As IEnumerable(Of FDimensionValue)
        Return Store.List(Of FDimension)().SelectMany(Function(x) If(x.DimensionValues, New List(Of FDimensionValue)))
    End Function

    ''' <summary>The values of the dimension, only the active ones when ActiveOnly.</summary>
    Public Function DimensionValueList(DimensionId As Integer, ActiveOnly As Boolean) As BindingList(Of FDimensionValue) Implements ISCOBALService.DimensionValueList
        Return New BindingList(Of FDimensionValue)(DimensionValues(DimensionId).Values.Where(Function(x) Not ActiveOnly OrElse x.IsActive).OrderBy(Function(x) x.SortNo).ToList())
    End Function

    ''' <summary>An empty allocation line (no value chosen) for each active dimension of the company.</summary>
    Public Function DimensionListEntry(CompanyId As Integer) As BindingList(Of ObjectDimension) Implements ISCOBALService.DimensionListEntry
        Return New BindingList(Of ObjectDimension)(Store.List(Of FDimension)(Function(x) x.CompanyId = CompanyId AndAlso x.IsActive).OrderBy(Function(x) x.SortNo).
            Select(Function(x) New ObjectDimension With {.DimensionId = x.DimensionId, .DimensionName = x.DimensionName, .ValueId = -1}).ToList())
    End Function

End Class

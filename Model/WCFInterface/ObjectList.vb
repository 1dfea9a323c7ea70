Imports System.Reflection

Namespace WCFInterface

    ''' <summary>
    ''' A list of records of any Model type, as the generic list operations return them. The Model's data contracts
    ''' are declared as its known types here, on the data contract itself, so that both ends can carry them.
    ''' </summary>
    <CollectionDataContract, KnownType("GetKnownTypes")>
    Public Class ObjectList
        Inherits List(Of Object)

        Public Sub New()
        End Sub

        Public Sub New(items As IEnumerable(Of Object))
            MyBase.New(items)
        End Sub

        Private Shared _KnownTypes As Type()

        Private Shared Function GetKnownTypes() As IEnumerable(Of Type)
            If _KnownTypes Is Nothing Then
                _KnownTypes = GetType(ObjectList).Assembly.GetTypes().Where(
                    Function(t) (t.IsPublic OrElse t.IsNestedPublic) AndAlso Not t.IsGenericTypeDefinition AndAlso t IsNot GetType(ObjectList) AndAlso
                                (t.IsEnum OrElse t.IsDefined(GetType(DataContractAttribute), False))).ToArray()
            End If
            Return _KnownTypes
        End Function

    End Class

End Namespace

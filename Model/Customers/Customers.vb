Namespace Model.Customers

    ''' <summary>A customer of a company: what the customer pickers list, and the account its invoices post to.</summary>
    <DataContract>
    Public Class Customer
        <DataMember> Public Property CustomerId As Integer
        <DataMember> Public Property CompanyId As Integer
        <DataMember> Public Property CustomerNo As String
        <DataMember> Public Property CustomerName As String
        <DataMember> Public Property Email As String
        <DataMember> Public Property AccountId As Integer
        <DataMember> Public Property IsActive As Boolean
    End Class

End Namespace

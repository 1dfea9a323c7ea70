Imports LORSAZO.Model.Finance

''' <summary>Statement of a dimension value: the posted voucher lines allocated to it, with the running balance.</summary>
Public Class SODFrm
    Inherits SOAFrm

    Public DimensionId As Integer
    Public DimensionValueId As Integer

    Protected Overrides Function IsStatementLine(Line As VoucherItem) As Boolean
        Return Line.Dimensions IsNot Nothing AndAlso Line.Dimensions.Exists(Function(d) d.DimensionId = DimensionId AndAlso d.ValueId = DimensionValueId)
    End Function

End Class

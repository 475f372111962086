Imports System.Data

''' <summary>
''' The rows of the avwVariationMaterialCalcAmount data provider: the cost and quantity of a
''' variation material, to calculate its amount.
''' </summary>
Public Class avwVariationMaterialCalcAmountDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwVariationMaterialCalcAmountDataSet")
        Tables.Add(New avwVariationMaterialCalcAmountDataTable())
    End Sub

    Public ReadOnly Property avwVariationMaterialCalcAmount() As avwVariationMaterialCalcAmountDataTable
        Get
            ' Yields Nothing if the table's base name differs from this string.
            Return CType(Tables("avwVariationMaterialCalcAmount"), avwVariationMaterialCalcAmountDataTable)
        End Get
    End Property

    Public Class avwVariationMaterialCalcAmountDataTable
        Inherits TypedDataTable(Of avwVariationMaterialCalcAmountRow)

        ''' <summary>
        ''' Three columns. VariationMaterialID is the provider's filter and the row key. CostEx is
        ''' Decimal and Quantity is Integer. In Visual Basic, multiplying them widens the Integer to
        ''' Decimal, so 12.50D * 3 gives exactly 37.50D, with no floating-point rounding.
        ''' </summary>
        Public Sub New()
            MyBase.New("avwVariationMaterialCalcAmount")
            AddColumn("VariationMaterialID", GetType(Long))
            AddColumn("VariationMaterialCostEx", GetType(Decimal))
            AddColumn("VariationMaterialQuantity", GetType(Integer))
        End Sub
    End Class

    Public Class avwVariationMaterialCalcAmountRow
        Inherits DataRow

        ''' <summary>
        ''' Only the table's DataRowBuilder can reach this Friend constructor.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

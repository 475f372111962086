Imports System.Data

''' <summary>
''' The rows of the avwVariationSummary data provider: the variation summary of a job by charge
''' type, for a variation number.
''' </summary>
Public Class avwVariationSummaryDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwVariationSummaryDataSet")
        Tables.Add(New avwVariationSummaryDataTable())
    End Sub

    Public ReadOnly Property avwVariationSummary() As avwVariationSummaryDataTable
        Get
            ' Returns Nothing if this name and the table's base name differ.
            Return CType(Tables("avwVariationSummary"), avwVariationSummaryDataTable)
        End Get
    End Property

    Public Class avwVariationSummaryDataTable
        Inherits TypedDataTable(Of avwVariationSummaryRow)

        ''' <summary>
        ''' Nine columns. Compared with avwVariationSummaryDG, this adds VariationSummaryCharge but
        ''' has no JobID, VariationSummaryNumber, group or order column. A filled row therefore does
        ''' not show the job or variation number it was selected by, so callers must keep those
        ''' themselves.
        ''' </summary>
        Public Sub New()
            MyBase.New("avwVariationSummary")
            AddColumn("VariationSummaryID", GetType(Long))
            AddColumn("ChargeTypeDescription", GetType(String))
            AddColumn("ChargeTypeRate", GetType(Decimal))
            AddColumn("VariationSummaryCharge", GetType(Decimal))
            AddColumn("VariationSummaryQuantity", GetType(Integer))
            AddColumn("VariationSummaryQuoted", GetType(Integer))
            ' Variance is Integer, while VariationSummaryVarianceTotal is Decimal.
            AddColumn("VariationSummaryVariance", GetType(Integer))
            AddColumn("VariationSummaryTotal", GetType(Decimal))
            AddColumn("VariationSummaryVarianceTotal", GetType(Decimal))
        End Sub
    End Class

    Public Class avwVariationSummaryRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Only reachable through the table's DataRowBuilder, being Friend.
            MyBase.New(builder)
        End Sub
    End Class

End Class

Imports System.Data

''' <summary>
''' The rows of the avwVariationSummaryDG data provider: the variation summary of a job by charge
''' type, with the charge type group and order.
''' </summary>
Public Class avwVariationSummaryDGDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwVariationSummaryDGDataSet")
        Tables.Add(New avwVariationSummaryDGDataTable())
    End Sub

    Public ReadOnly Property avwVariationSummaryDG() As avwVariationSummaryDGDataTable
        Get
            ' Nothing comes back if the table's base name drifts from this string.
            Return CType(Tables("avwVariationSummaryDG"), avwVariationSummaryDGDataTable)
        End Get
    End Property

    Public Class avwVariationSummaryDGDataTable
        Inherits TypedDataTable(Of avwVariationSummaryDGRow)

        ''' <summary>
        ''' Twelve columns. JobID and VariationSummaryNumber are both kept, so each row carries the
        ''' two values the provider filters on. Quantity, Quoted and Variance are Integer, while the
        ''' rate and both totals are Decimal. Unlike avwVariationSummary, there is no
        ''' VariationSummaryCharge column.
        ''' </summary>
        Public Sub New()
            MyBase.New("avwVariationSummaryDG")
            AddColumn("VariationSummaryID", GetType(Long))
            AddColumn("VariationSummaryNumber", GetType(Integer))
            AddColumn("ChargeTypeDescription", GetType(String))
            AddColumn("ChargeTypeRate", GetType(Decimal))
            AddColumn("VariationSummaryQuantity", GetType(Integer))
            AddColumn("VariationSummaryQuoted", GetType(Integer))
            AddColumn("VariationSummaryVariance", GetType(Integer))
            AddColumn("VariationSummaryTotal", GetType(Decimal))
            AddColumn("VariationSummaryVarianceTotal", GetType(Decimal))
            AddColumn("JobID", GetType(Long))
            ' ChargeTypeGroup and ChargeTypeOrder are the two columns the plain summary table
            ' lacks; they give the grouping text and an Integer position for ordering charge
            ' types.
            AddColumn("ChargeTypeGroup", GetType(String))
            AddColumn("ChargeTypeOrder", GetType(Integer))
        End Sub
    End Class

    Public Class avwVariationSummaryDGRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend, so rows are made through the table.
            MyBase.New(builder)
        End Sub
    End Class

End Class

Imports System.Data

''' <summary>The aVariationsSummary records (Variations Summary).</summary>
Public Class aVariationsSummaryDataSet
    Inherits DataSet

    ''' <summary>
    ''' Adds the one aVariationsSummary table in the constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New("aVariationsSummaryDataSet")
        Tables.Add(New aVariationsSummaryDataTable())
    End Sub

    Public ReadOnly Property aVariationsSummary() As aVariationsSummaryDataTable
        Get
            ' Lookup by "aVariationsSummary"; it returns Nothing if the table constructor uses a
            ' different name.
            Return CType(Tables("aVariationsSummary"), aVariationsSummaryDataTable)
        End Get
    End Property

    Public Class aVariationsSummaryDataTable
        Inherits TypedDataTable(Of aVariationsSummaryRow)

        Public Sub New()
            MyBase.New("aVariationsSummary")
            ' JobID and ChargeTypeID are Long, matching the aVariations columns of the same names.
            ' Quantity, Quoted, Variance and Number are Integer, while Charge, Total and
            ' VarianceTotal are Decimal. Nothing in this table computes the totals from the other
            ' columns; they are stored like any other value.
            AutoNumber("VariationSummaryID")
            AddColumn("JobID", GetType(Long))
            AddColumn("ChargeTypeID", GetType(Long))
            AddColumn("VariationSummaryCharge", GetType(Decimal))
            AddColumn("VariationSummaryQuantity", GetType(Integer))
            AddColumn("VariationSummaryQuoted", GetType(Integer))
            AddColumn("VariationSummaryVariance", GetType(Integer))
            AddColumn("VariationSummaryTotal", GetType(Decimal))
            AddColumn("VariationSummaryVarianceTotal", GetType(Decimal))
            AddColumn("VariationSummaryNumber", GetType(Integer))
        End Sub
    End Class

    Public Class aVariationsSummaryRow
        Inherits DataRow

        ''' <summary>
        ''' Rows are created only through the table, using DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

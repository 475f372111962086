Imports System.Data

''' <summary>
''' The rows of the avwWorkSummary data provider: the work summary of a job by charge type.
''' </summary>
Public Class avwWorkSummaryDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwWorkSummaryDataSet")
        ' Only this table is added at construction.
        Tables.Add(New avwWorkSummaryDataTable())
    End Sub

    Public ReadOnly Property avwWorkSummary() As avwWorkSummaryDataTable
        Get
            ' Looks the table up by its name, which must equal the one passed in the table
            ' constructor.
            Return CType(Tables("avwWorkSummary"), avwWorkSummaryDataTable)
        End Get
    End Property

    Public Class avwWorkSummaryDataTable
        Inherits TypedDataTable(Of avwWorkSummaryRow)

        Public Sub New()
            MyBase.New("avwWorkSummary")
            AddColumn("WorkSummaryID", GetType(Long))
            AddColumn("ChargeTypeDescription", GetType(String))
            ' The money columns (rate, charge and the two totals) are Decimal, which keeps decimal
            ' amounts exact.
            AddColumn("ChargeTypeRate", GetType(Decimal))
            AddColumn("WorkSummaryCharge", GetType(Decimal))
            ' Quantity, quoted unit and variance are Integer counts, unlike the Decimal money
            ' columns around them.
            AddColumn("WorkSummaryQuantity", GetType(Integer))
            AddColumn("WorkSummaryQuotedUnit", GetType(Integer))
            AddColumn("WorkSummaryVariance", GetType(Integer))
            AddColumn("WorkSummaryTotal", GetType(Decimal))
            ' Both totals are read from the view as stored. Nothing here computes them from rate
            ' and quantity.
            AddColumn("WorkSummaryVarianceTotal", GetType(Decimal))
        End Sub
    End Class

    Public Class avwWorkSummaryRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

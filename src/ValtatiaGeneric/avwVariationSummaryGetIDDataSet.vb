Imports System.Data

''' <summary>
''' The rows of the avwVariationSummaryGetID data provider: the variation summary record of a job
''' for a charge type and variation number.
''' </summary>
Public Class avwVariationSummaryGetIDDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwVariationSummaryGetIDDataSet")
        Tables.Add(New avwVariationSummaryGetIDDataTable())
    End Sub

    Public ReadOnly Property avwVariationSummaryGetID() As avwVariationSummaryGetIDDataTable
        Get
            Return CType(Tables("avwVariationSummaryGetID"), avwVariationSummaryGetIDDataTable)
        End Get
    End Property

    Public Class avwVariationSummaryGetIDDataTable
        Inherits TypedDataTable(Of avwVariationSummaryGetIDRow)

        Public Sub New()
            MyBase.New("avwVariationSummaryGetID")
            AddColumn("VariationSummaryID", GetType(Long))
            AddColumn("VariationSummaryCharge", GetType(Decimal))
            AddColumn("VariationSummaryNumber", GetType(Integer))
        End Sub
    End Class

    Public Class avwVariationSummaryGetIDRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

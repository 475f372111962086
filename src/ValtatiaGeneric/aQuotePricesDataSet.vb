Imports System.Data

''' <summary>The aQuotePrices records (Quote Prices).</summary>
Public Class aQuotePricesDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aQuotePricesDataSet")
        Tables.Add(New aQuotePricesDataTable())
    End Sub

    Public ReadOnly Property aQuotePrices() As aQuotePricesDataTable
        Get
            Return CType(Tables("aQuotePrices"), aQuotePricesDataTable)
        End Get
    End Property

    Public Class aQuotePricesDataTable
        Inherits TypedDataTable(Of aQuotePricesRow)

        Public Sub New()
            MyBase.New("aQuotePrices")
            ' QuotePriceID is numbered; JobID names the aJobs key and is the adapter's filter
            ' column.
            AutoNumber("QuotePriceID")
            AddColumn("JobID", GetType(Long))
            ' The column is spelled QuotePriceContingincy; code reading it by name must use that
            ' spelling.
            AddColumn("QuotePriceContingincy", GetType(Decimal))
            ' Both values are Decimal and sit on the job-level price row rather than on
            ' aQuoteMaterials rows.
            AddColumn("QuotePriceInsurance", GetType(Decimal))
        End Sub
    End Class

    Public Class aQuotePricesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

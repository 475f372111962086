Imports System.Data

''' <summary>The rows of the avwQuoteSummary data provider: the quote summary of a job.</summary>
Public Class avwQuoteSummaryDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwQuoteSummaryDataSet")
        ' Adds the single avwQuoteSummary table at construction.
        Tables.Add(New avwQuoteSummaryDataTable())
    End Sub

    Public ReadOnly Property avwQuoteSummary() As avwQuoteSummaryDataTable
        Get
            ' Finds the table by the name given in its constructor. If that name is changed here
            ' alone, this property returns Nothing.
            Return CType(Tables("avwQuoteSummary"), avwQuoteSummaryDataTable)
        End Get
    End Property

    Public Class avwQuoteSummaryDataTable
        Inherits TypedDataTable(Of avwQuoteSummaryRow)

        Public Sub New()
            MyBase.New("avwQuoteSummary")
            ' There is no JobID column, although the provider selects on it. A row is identified
            ' only by QuoteSummaryID.
            AddColumn("QuoteSummaryID", GetType(Long))
            ' Twelve Decimal amount columns follow the ID. QuoteSummaryAdministration and
            ' QuoteSummaryAdmin are separate columns, so code must not treat them as one value.
            AddColumn("QuoteSummaryAdministration", GetType(Decimal))
            AddColumn("QuoteSummaryQualification", GetType(Decimal))
            AddColumn("QuoteSummaryFacility", GetType(Decimal))
            AddColumn("QuoteSummaryEquipment", GetType(Decimal))
            AddColumn("QuoteSummarySiteFabrication", GetType(Decimal))
            AddColumn("QuoteSummaryShopFabrication", GetType(Decimal))
            AddColumn("QuoteSummaryDemobilisation", GetType(Decimal))
            ' QuoteSummaryMaterial sits between the fabrication and demobilisation amounts and the
            ' admin, profit, contingency and insurance amounts; index-based reads depend on this
            ' order.
            AddColumn("QuoteSummaryMaterial", GetType(Decimal))
            AddColumn("QuoteSummaryAdmin", GetType(Decimal))
            AddColumn("QuoteSummaryProfit", GetType(Decimal))
            AddColumn("QuoteSummaryContingency", GetType(Decimal))
            AddColumn("QuoteSummaryInsurance", GetType(Decimal))
        End Sub
    End Class

    ''' <summary>
    ''' Amounts are read by column name, for example CDec(row("QuoteSummaryProfit")), because there
    ''' are no typed accessors.
    ''' </summary>
    Public Class avwQuoteSummaryRow
        Inherits DataRow

        ''' <summary>
        ''' Passes through the builder supplied by the owning table.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

Imports System.Data

''' <summary>The aQuoteSummary records (Quote Summary).</summary>
Public Class aQuoteSummaryDataSet
    Inherits DataSet

    ''' <summary>
    ''' Names the DataSet and adds its single table, so the aQuoteSummary property works as soon as
    ''' the constructor returns.
    ''' </summary>
    Public Sub New()
        MyBase.New("aQuoteSummaryDataSet")
        Tables.Add(New aQuoteSummaryDataTable())
    End Sub

    ''' <summary>
    ''' Finds the table by the string "aQuoteSummary" and casts it. If that string drifts from the
    ''' name in aQuoteSummaryDataTable's constructor, the collection lookup returns Nothing instead
    ''' of the table. If another table held that name, CType would throw InvalidCastException.
    ''' </summary>
    Public ReadOnly Property aQuoteSummary() As aQuoteSummaryDataTable
        Get
            Return CType(Tables("aQuoteSummary"), aQuoteSummaryDataTable)
        End Get
    End Property

    Public Class aQuoteSummaryDataTable
        Inherits TypedDataTable(Of aQuoteSummaryRow)

        ''' <summary>
        ''' AutoNumber and AddColumn are inherited from TypedDataTable. Every QuoteSummary amount is
        ''' a Decimal column. JobID is the Long column that aQuoteSummaryDataAdapter filters and
        ''' counts on, so renaming it here also means editing the adapter's "JobID" strings.
        ''' </summary>
        Public Sub New()
            MyBase.New("aQuoteSummary")
            AutoNumber("QuoteSummaryID")
            AddColumn("QuoteSummaryAdministration", GetType(Decimal))
            AddColumn("QuoteSummaryQualification", GetType(Decimal))
            AddColumn("QuoteSummaryFacility", GetType(Decimal))
            AddColumn("QuoteSummaryEquipment", GetType(Decimal))
            AddColumn("QuoteSummaryShopFabrication", GetType(Decimal))
            AddColumn("QuoteSummarySiteFabrication", GetType(Decimal))
            AddColumn("QuoteSummaryDemobilisation", GetType(Decimal))
            AddColumn("QuoteSummaryMaterial", GetType(Decimal))
            AddColumn("QuoteSummaryAdmin", GetType(Decimal))
            AddColumn("QuoteSummaryProfit", GetType(Decimal))
            AddColumn("QuoteSummaryContingency", GetType(Decimal))
            AddColumn("QuoteSummaryInsurance", GetType(Decimal))
            AddColumn("JobID", GetType(Long))
        End Sub
    End Class

    ''' <summary>
    ''' The Friend constructor takes the DataRowBuilder that DataTable supplies when it creates a
    ''' row. Rows are therefore made through the table, for example with NewRow, and not with New
    ''' from outside this assembly.
    ''' </summary>
    Public Class aQuoteSummaryRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

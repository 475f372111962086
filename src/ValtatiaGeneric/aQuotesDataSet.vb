Imports System.Data

''' <summary>The aQuotes records (Quotes).</summary>
Public Class aQuotesDataSet
    Inherits DataSet

    ''' <summary>
    ''' Creates the DataSet with exactly one table, aQuotes.
    ''' </summary>
    Public Sub New()
        MyBase.New("aQuotesDataSet")
        Tables.Add(New aQuotesDataTable())
    End Sub

    ''' <summary>
    ''' The lookup string "aQuotes" is tied to the table constructor's MyBase.New argument; if they
    ''' differ, this property returns Nothing.
    ''' </summary>
    Public ReadOnly Property aQuotes() As aQuotesDataTable
        Get
            Return CType(Tables("aQuotes"), aQuotesDataTable)
        End Get
    End Property

    Public Class aQuotesDataTable
        Inherits TypedDataTable(Of aQuotesRow)

        ''' <summary>
        ''' QuoteSectionID and JobSectionID are both Long columns, and they are the two keys
        ''' aQuotesDataAdapter fills and counts by. QuoteUnit is Integer and QuoteGroup and
        ''' QuoteOrder are Decimal, which is the reverse of the same-named template columns.
        ''' </summary>
        Public Sub New()
            MyBase.New("aQuotes")
            AutoNumber("QuoteID")
            AddColumn("QuoteDescription", GetType(String), 250)
            AddColumn("QuoteOperation", GetType(String), 250)
            AddColumn("QuoteRate", GetType(Decimal))
            AddColumn("QuoteUnit", GetType(Integer))
            AddColumn("QuoteExt", GetType(Decimal))
            AddColumn("QuoteExtValue", GetType(Decimal))
            AddColumn("QuoteSubbie", GetType(Decimal))
            AddColumn("QuoteERW", GetType(Decimal))
            AddColumn("QuoteLabour", GetType(Decimal))
            AddColumn("QuoteGroup", GetType(Decimal))
            AddColumn("QuoteOrder", GetType(Decimal))
            AddColumn("QuoteSectionID", GetType(Long))
            AddColumn("JobSectionID", GetType(Long))
        End Sub
    End Class

    ''' <summary>
    ''' Rows are created by the table through the DataRowBuilder that DataTable passes in, not with
    ''' New from outside this assembly.
    ''' </summary>
    Public Class aQuotesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

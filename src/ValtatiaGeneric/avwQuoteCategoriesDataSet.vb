Imports System.Data

''' <summary>
''' The rows of the avwQuoteCategories data provider: the quote lines of a job section, by group and
''' quote section.
''' </summary>
Public Class avwQuoteCategoriesDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwQuoteCategoriesDataSet")
        ' The set is built holding its one table, avwQuoteCategories.
        Tables.Add(New avwQuoteCategoriesDataTable())
    End Sub

    Public ReadOnly Property avwQuoteCategories() As avwQuoteCategoriesDataTable
        Get
            ' Looks the table up by the name passed to MyBase.New in the table constructor. A
            ' mismatch would make this return Nothing.
            Return CType(Tables("avwQuoteCategories"), avwQuoteCategoriesDataTable)
        End Get
    End Property

    Public Class avwQuoteCategoriesDataTable
        Inherits TypedDataTable(Of avwQuoteCategoriesRow)

        Public Sub New()
            MyBase.New("avwQuoteCategories")
            ' The row carries QuoteSectionID and QuoteGroup but no JobSectionID, although the
            ' provider filters on all three.
            AddColumn("QuoteID", GetType(Long))
            ' QuoteOrder is a Decimal rather than an integer type, so any sort on it is numeric
            ' over decimal values.
            AddColumn("QuoteOrder", GetType(Decimal))
            AddColumn("QuoteDescription", GetType(String))
            AddColumn("QuoteOperation", GetType(String))
            AddColumn("QuoteRate", GetType(Decimal))
            ' QuoteUnit is the only Integer column; every other amount in this row is Decimal, so
            ' code that mixes them must convert.
            AddColumn("QuoteUnit", GetType(Integer))
            AddColumn("QuoteExt", GetType(Decimal))
            AddColumn("QuoteExtValue", GetType(Decimal))
            AddColumn("QuoteSubbie", GetType(Decimal))
            AddColumn("QuoteERW", GetType(Decimal))
            AddColumn("QuoteLabour", GetType(Decimal))
            AddColumn("QuoteSectionID", GetType(Long))
            AddColumn("QuoteGroup", GetType(Decimal))
        End Sub
    End Class

    ''' <summary>
    ''' Values are read by column name, for example CDec(row("QuoteExt")), because this class
    ''' declares no typed accessors.
    ''' </summary>
    Public Class avwQuoteCategoriesRow
        Inherits DataRow

        ''' <summary>
        ''' Forwards the DataRowBuilder supplied by the table; DataRow cannot be created any other
        ''' way.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

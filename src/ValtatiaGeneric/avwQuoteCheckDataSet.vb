Imports System.Data

''' <summary>
''' The rows of the avwQuoteCheck data provider: the quote lines of a quote section, to check
''' whether it has any.
''' </summary>
Public Class avwQuoteCheckDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwQuoteCheckDataSet")
        Tables.Add(New avwQuoteCheckDataTable())
    End Sub

    Public ReadOnly Property avwQuoteCheck() As avwQuoteCheckDataTable
        Get
            Return CType(Tables("avwQuoteCheck"), avwQuoteCheckDataTable)
        End Get
    End Property

    Public Class avwQuoteCheckDataTable
        Inherits TypedDataTable(Of avwQuoteCheckRow)

        Public Sub New()
            MyBase.New("avwQuoteCheck")
            AddColumn("QuoteID", GetType(Long))
        End Sub
    End Class

    Public Class avwQuoteCheckRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

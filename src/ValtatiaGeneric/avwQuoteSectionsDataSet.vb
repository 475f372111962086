Imports System.Data

''' <summary>
''' The rows of the avwQuoteSections data provider: quote sections by description.
''' </summary>
Public Class avwQuoteSectionsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwQuoteSectionsDataSet")
        ' Each instance starts with its one table already in place.
        Tables.Add(New avwQuoteSectionsDataTable())
    End Sub

    Public ReadOnly Property avwQuoteSections() As avwQuoteSectionsDataTable
        Get
            ' This string must stay equal to the name in the table constructor; otherwise the
            ' lookup returns Nothing.
            Return CType(Tables("avwQuoteSections"), avwQuoteSectionsDataTable)
        End Get
    End Property

    Public Class avwQuoteSectionsDataTable
        Inherits TypedDataTable(Of avwQuoteSectionsRow)

        Public Sub New()
            MyBase.New("avwQuoteSections")
            AddColumn("QuoteSectionID", GetType(Long))
            AddColumn("QuoteSectionDescription", GetType(String))
            ' QuoteSectionCode is returned with each row but is not a filter criterion. Only the
            ' description is matched by the provider.
            AddColumn("QuoteSectionCode", GetType(String))
        End Sub
    End Class

    Public Class avwQuoteSectionsRow
        Inherits DataRow

        ''' <summary>
        ''' DataRow has no public constructor, so the table's builder is forwarded here.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

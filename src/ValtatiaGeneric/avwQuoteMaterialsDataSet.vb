Imports System.Data

''' <summary>
''' The rows of the avwQuoteMaterials data provider: the quote materials of a job section with their
''' part numbers.
''' </summary>
Public Class avwQuoteMaterialsDataSet
    Inherits DataSet

    ''' <summary>
    ''' Attaches the avwQuoteMaterials table when the set is constructed.
    ''' </summary>
    Public Sub New()
        MyBase.New("avwQuoteMaterialsDataSet")
        Tables.Add(New avwQuoteMaterialsDataTable())
    End Sub

    Public ReadOnly Property avwQuoteMaterials() As avwQuoteMaterialsDataTable
        Get
            ' The key must equal the name in the avwQuoteMaterialsDataTable constructor, or this
            ' property returns Nothing.
            Return CType(Tables("avwQuoteMaterials"), avwQuoteMaterialsDataTable)
        End Get
    End Property

    Public Class avwQuoteMaterialsDataTable
        Inherits TypedDataTable(Of avwQuoteMaterialsRow)

        Public Sub New()
            MyBase.New("avwQuoteMaterials")
            ' The avwQuoteMaterials provider filters on JobSectionID, but that column is not in
            ' this table. Each row is identified by QuoteMaterialID and linked to its part through
            ' PartID.
            AddColumn("QuoteMaterialID", GetType(Long))
            AddColumn("PartNumber", GetType(String))
            ' Markup, costs, areas and unit are all Decimal columns; only the ID columns are Long
            ' and only PartNumber and the notes are String.
            AddColumn("QuoteMaterialMarkup", GetType(Decimal))
            AddColumn("QuoteMaterialTotalCost", GetType(Decimal))
            AddColumn("QuoteMaterialSqm", GetType(Decimal))
            AddColumn("QuoteMaterialTotalSqm", GetType(Decimal))
            AddColumn("QuoteMaterialUnit", GetType(Decimal))
            AddColumn("QuoteMaterialUnitCost", GetType(Decimal))
            AddColumn("QuoteMaterialNotes", GetType(String))
            ' PartID is added last, so positional reads by index would find it at index 9.
            AddColumn("PartID", GetType(Long))
        End Sub
    End Class

    ''' <summary>
    ''' Read values by column name, for example row("QuoteMaterialNotes"), since there are no typed
    ''' properties.
    ''' </summary>
    Public Class avwQuoteMaterialsRow
        Inherits DataRow

        ''' <summary>
        ''' This constructor only passes on the builder handed out by the owning table.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

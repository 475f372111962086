Imports System.Data

''' <summary>
''' The rows of the avwParts data provider: parts with their category, by part number and category.
''' </summary>
Public Class avwPartsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwPartsDataSet")
        ' Attaches the avwParts table at construction, so the typed property below never has to
        ' create it.
        Tables.Add(New avwPartsDataTable())
    End Sub

    Public ReadOnly Property avwParts() As avwPartsDataTable
        Get
            ' The lookup key must equal the name given in the avwPartsDataTable constructor.
            Return CType(Tables("avwParts"), avwPartsDataTable)
        End Get
    End Property

    Public Class avwPartsDataTable
        Inherits TypedDataTable(Of avwPartsRow)

        Public Sub New()
            MyBase.New("avwParts")
            ' The table has no PartCategoryID column, although the provider filters on it. The
            ' category appears only as PartCategoryDescription and the two subcategory strings.
            AddColumn("PartID", GetType(Long))
            AddColumn("PartNumber", GetType(String))
            AddColumn("PartDescription", GetType(String))
            AddColumn("PartCategoryDescription", GetType(String))
            AddColumn("PartSubCategory1", GetType(String))
            AddColumn("PartSubCategory2", GetType(String))
        End Sub
    End Class

    ''' <summary>
    ''' Values are read by column name, for example row("PartNumber"), because this class adds no
    ''' typed properties.
    ''' </summary>
    Public Class avwPartsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

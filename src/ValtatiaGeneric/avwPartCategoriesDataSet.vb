Imports System.Data

''' <summary>
''' The rows of the avwPartCategories data provider: part categories by description.
''' </summary>
Public Class avwPartCategoriesDataSet
    Inherits DataSet

    ''' <summary>
    ''' Builds the set with its one table already attached, so the avwPartCategories property works
    ''' before any fill.
    ''' </summary>
    Public Sub New()
        MyBase.New("avwPartCategoriesDataSet")
        Tables.Add(New avwPartCategoriesDataTable())
    End Sub

    Public ReadOnly Property avwPartCategories() As avwPartCategoriesDataTable
        Get
            ' This string must match the name the table constructor passes to MyBase.New; on a
            ' mismatch the property returns Nothing.
            Return CType(Tables("avwPartCategories"), avwPartCategoriesDataTable)
        End Get
    End Property

    Public Class avwPartCategoriesDataTable
        Inherits TypedDataTable(Of avwPartCategoriesRow)

        Public Sub New()
            MyBase.New("avwPartCategories")
            AddColumn("PartCategoryID", GetType(Long))
            ' PartCategoryDescription is the column that the provider's ILIKE criterion names.
            AddColumn("PartCategoryDescription", GetType(String))
        End Sub
    End Class

    Public Class avwPartCategoriesRow
        Inherits DataRow

        ''' <summary>
        ''' DataRow has no public constructor. The owning table supplies the DataRowBuilder, and
        ''' Friend keeps this constructor inside the assembly.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

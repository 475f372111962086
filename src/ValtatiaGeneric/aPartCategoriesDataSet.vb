Imports System.Data

''' <summary>The aPartCategories records (Part Categories).</summary>
Public Class aPartCategoriesDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aPartCategoriesDataSet")
        Tables.Add(New aPartCategoriesDataTable())
    End Sub

    Public ReadOnly Property aPartCategories() As aPartCategoriesDataTable
        Get
            ' Depends on the constructor having added the table; the string must match the one in
            ' aPartCategoriesDataTable and aPartCategoriesDataAdapter.
            Return CType(Tables("aPartCategories"), aPartCategoriesDataTable)
        End Get
    End Property

    Public Class aPartCategoriesDataTable
        Inherits TypedDataTable(Of aPartCategoriesRow)

        Public Sub New()
            MyBase.New("aPartCategories")
            ' PartCategoryID is the numbered key; aParts has a Long PartCategoryID column and
            ' aPartsDataAdapter filters on it.
            AutoNumber("PartCategoryID")
            AddColumn("PartCategoryDescription", GetType(String), 250)
        End Sub
    End Class

    Public Class aPartCategoriesRow
        Inherits DataRow

        ''' <summary>
        ''' Builder-only constructor, as DataRow requires.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

Imports System.Data

''' <summary>Reads and writes the aPartCategories records (see BusinessComponentDataAdapter).</summary>
Public Class aPartCategoriesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aPartCategoriesDataSet(), "aPartCategories")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal partCategoryID As Object)
        FillRows(dataSet, 0, -1, "PartCategoryID", partCategoryID)
    End Sub

End Class

Imports System.Data

''' <summary>Reads and writes the aPartCategories records (see BusinessComponentDataAdapter).</summary>
Public Class aPartCategoriesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aPartCategoriesDataSet(), "aPartCategories")
    End Sub

End Class

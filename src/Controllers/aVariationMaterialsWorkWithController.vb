Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aVariationMaterialsWorkWithController
    Inherits WorkWithControllerBase(Of aVariationMaterialsWorkItem, ValtatiaGeneric.aVariationMaterialsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Fills the given dataSet with the record whose key is row's VariationMaterialID entry; a
        ' dictionary lacking that key throws KeyNotFoundException.
        ValtatiaGeneric.DataAdapterFactory.GetaVariationMaterialsDataAdapter().Fill(dataSet, row("VariationMaterialID"))
    End Sub

End Class
End Namespace

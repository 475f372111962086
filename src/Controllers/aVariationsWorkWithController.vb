Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aVariationsWorkWithController
    Inherits WorkWithControllerBase(Of aVariationsWorkItem, ValtatiaGeneric.aVariationsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Fills the given dataSet with the record keyed by row's VariationID entry; a dictionary
        ' without that key throws KeyNotFoundException.
        ValtatiaGeneric.DataAdapterFactory.GetaVariationsDataAdapter().Fill(dataSet, row("VariationID"))
    End Sub

End Class
End Namespace

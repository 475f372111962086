Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aVariationsSummaryWorkWithController
    Inherits WorkWithControllerBase(Of aVariationsSummaryWorkItem, ValtatiaGeneric.aVariationsSummaryDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Fills the given dataSet with the record whose key is row's VariationSummaryID entry; a
        ' dictionary lacking that key throws KeyNotFoundException.
        ValtatiaGeneric.DataAdapterFactory.GetaVariationsSummaryDataAdapter().Fill(dataSet, row("VariationSummaryID"))
    End Sub

End Class
End Namespace

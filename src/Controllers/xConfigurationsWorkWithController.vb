Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xConfigurationsWorkWithController
    Inherits WorkWithControllerBase(Of xConfigurationsWorkItem, ValtatiaGeneric.xConfigurationsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Fills dataSet with the configuration keyed by the ConfigurationKey entry of row; if row
        ' lacks that entry, the dictionary indexer throws KeyNotFoundException.
        ValtatiaGeneric.DataAdapterFactory.GetxConfigurationsDataAdapter().Fill(dataSet, row("ConfigurationKey"))
    End Sub

End Class
End Namespace

Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xDefaultsWorkWithController
    Inherits WorkWithControllerBase(Of xDefaultsWorkItem, ValtatiaGeneric.xDefaultsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Fills dataSet with the record keyed by the DefaultID entry of row; if that entry is
        ' absent, the dictionary indexer throws KeyNotFoundException.
        ValtatiaGeneric.DataAdapterFactory.GetxDefaultsDataAdapter().Fill(dataSet, row("DefaultID"))
    End Sub

End Class
End Namespace

Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aNDTRequestWorkWithController
    Inherits WorkWithControllerBase(Of aNDTRequestWorkItem, ValtatiaGeneric.aNDTRequestDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' The dictionary must carry NDTRequestID; without it the indexer throws
        ' KeyNotFoundException before the adapter runs, otherwise that value is the key loaded
        ' into dataSet.
        ValtatiaGeneric.DataAdapterFactory.GetaNDTRequestDataAdapter().Fill(dataSet, row("NDTRequestID"))
    End Sub

End Class
End Namespace

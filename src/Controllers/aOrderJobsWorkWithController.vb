Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aOrderJobsWorkWithController
    Inherits WorkWithControllerBase(Of aOrderJobsWorkItem, ValtatiaGeneric.aOrderJobsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Expects the key OrderJobsID in row; its value, say 5, is passed to the adapter to load
        ' order job 5, and a missing key throws KeyNotFoundException.
        ValtatiaGeneric.DataAdapterFactory.GetaOrderJobsDataAdapter().Fill(dataSet, row("OrderJobsID"))
    End Sub

End Class
End Namespace

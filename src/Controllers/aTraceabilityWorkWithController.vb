Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aTraceabilityWorkWithController
    Inherits WorkWithControllerBase(Of aTraceabilityWorkItem, ValtatiaGeneric.aTraceabilityDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Fills the given dataSet with the record whose key is row's TraceabilityID entry; a
        ' dictionary without that key throws KeyNotFoundException.
        ValtatiaGeneric.DataAdapterFactory.GetaTraceabilityDataAdapter().Fill(dataSet, row("TraceabilityID"))
    End Sub

End Class
End Namespace

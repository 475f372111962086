Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aWeldEmployeeLinkWorkWithController
    Inherits WorkWithControllerBase(Of aWeldEmployeeLinkWorkItem, ValtatiaGeneric.aWeldEmployeeLinkDataSet)

    ''' <summary>
    ''' Loads into the given data set the record keyed by the WeldEmployeeLinkID entry of row; if
    ''' row lacks that key, the dictionary indexer throws before the adapter is reached.
    ''' </summary>
    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaWeldEmployeeLinkDataAdapter().Fill(dataSet, row("WeldEmployeeLinkID"))
    End Sub

End Class
End Namespace

Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aPassesWorkWithController
    Inherits WorkWithControllerBase(Of aPassesWorkItem, ValtatiaGeneric.aPassesDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Loads the pass keyed by the "PassID" entry of the chosen row; a row without that entry
        ' makes the dictionary indexer throw.
        ValtatiaGeneric.DataAdapterFactory.GetaPassesDataAdapter().Fill(dataSet, row("PassID"))
    End Sub

End Class
End Namespace

Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aProcessesWorkWithController
    Inherits WorkWithControllerBase(Of aProcessesWorkItem, ValtatiaGeneric.aProcessesDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Loads the process keyed by the "ProcessID" entry of the chosen row; the entry must be
        ' present or the dictionary lookup throws.
        ValtatiaGeneric.DataAdapterFactory.GetaProcessesDataAdapter().Fill(dataSet, row("ProcessID"))
    End Sub

End Class
End Namespace

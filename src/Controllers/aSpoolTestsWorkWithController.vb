Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aSpoolTestsWorkWithController
    Inherits WorkWithControllerBase(Of aSpoolTestsWorkItem, ValtatiaGeneric.aSpoolTestsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Loads into dataSet the record keyed by the SpoolTestID entry of row; a dictionary
        ' without that key throws KeyNotFoundException.
        ValtatiaGeneric.DataAdapterFactory.GetaSpoolTestsDataAdapter().Fill(dataSet, row("SpoolTestID"))
    End Sub

End Class
End Namespace

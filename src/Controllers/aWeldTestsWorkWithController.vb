Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aWeldTestsWorkWithController
    Inherits WorkWithControllerBase(Of aWeldTestsWorkItem, ValtatiaGeneric.aWeldTestsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Reads the record whose key is the WeldTestID entry of row; a dictionary without that
        ' entry throws KeyNotFoundException, so the adapter is never called.
        ValtatiaGeneric.DataAdapterFactory.GetaWeldTestsDataAdapter().Fill(dataSet, row("WeldTestID"))
    End Sub

End Class
End Namespace

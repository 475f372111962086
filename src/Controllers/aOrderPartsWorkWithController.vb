Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aOrderPartsWorkWithController
    Inherits WorkWithControllerBase(Of aOrderPartsWorkItem, ValtatiaGeneric.aOrderPartsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Reads row("OrderPartID"), singular OrderPart, as the key loaded into dataSet; a
        ' dictionary lacking that key throws KeyNotFoundException.
        ValtatiaGeneric.DataAdapterFactory.GetaOrderPartsDataAdapter().Fill(dataSet, row("OrderPartID"))
    End Sub

End Class
End Namespace

Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aReceivedOrderWorkWithController
    Inherits WorkWithControllerBase(Of aReceivedOrderWorkItem, ValtatiaGeneric.aReceivedOrderDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Loads the received order keyed by the "ReceivedOrderID" entry of the chosen row; the
        ' entry must be present or the dictionary lookup throws.
        ValtatiaGeneric.DataAdapterFactory.GetaReceivedOrderDataAdapter().Fill(dataSet, row("ReceivedOrderID"))
    End Sub

End Class
End Namespace

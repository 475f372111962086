Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xAddressesWorkWithController
    Inherits WorkWithControllerBase(Of xAddressesWorkItem, ValtatiaGeneric.xAddressesDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Loads into dataSet the record keyed by the AddressID entry of row, e.g. AddressID 7
        ' fills address 7; if row has no such entry, the dictionary indexer throws
        ' KeyNotFoundException.
        ValtatiaGeneric.DataAdapterFactory.GetxAddressesDataAdapter().Fill(dataSet, row("AddressID"))
    End Sub

End Class
End Namespace

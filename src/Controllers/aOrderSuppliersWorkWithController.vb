Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aOrderSuppliersWorkWithController
    Inherits WorkWithControllerBase(Of aOrderSuppliersWorkItem, ValtatiaGeneric.aOrderSuppliersDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' The key OrderSuppliersID must be in row; for OrderSuppliersID 9 the adapter loads record
        ' 9 into dataSet, and a missing key throws KeyNotFoundException.
        ValtatiaGeneric.DataAdapterFactory.GetaOrderSuppliersDataAdapter().Fill(dataSet, row("OrderSuppliersID"))
    End Sub

End Class
End Namespace

Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aQuotePricesWorkWithController
    Inherits WorkWithControllerBase(Of aQuotePricesWorkItem, ValtatiaGeneric.aQuotePricesDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Loads the quote price keyed by the "QuotePriceID" entry of the chosen row; the entry
        ' must be present or the dictionary lookup throws.
        ValtatiaGeneric.DataAdapterFactory.GetaQuotePricesDataAdapter().Fill(dataSet, row("QuotePriceID"))
    End Sub

End Class
End Namespace

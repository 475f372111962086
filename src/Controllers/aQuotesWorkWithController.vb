Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aQuotesWorkWithController
    Inherits WorkWithControllerBase(Of aQuotesWorkItem, ValtatiaGeneric.aQuotesDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Loads the quote keyed by the "QuoteID" entry of the chosen row; a missing entry makes
        ' the dictionary lookup throw.
        ValtatiaGeneric.DataAdapterFactory.GetaQuotesDataAdapter().Fill(dataSet, row("QuoteID"))
    End Sub

End Class
End Namespace

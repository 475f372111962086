Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aQuoteTemplatesWorkWithController
    Inherits WorkWithControllerBase(Of aQuoteTemplatesWorkItem, ValtatiaGeneric.aQuoteTemplatesDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Loads the quote template keyed by the "QuoteTemplateID" entry of the chosen row; the
        ' entry must be present or the dictionary lookup throws.
        ValtatiaGeneric.DataAdapterFactory.GetaQuoteTemplatesDataAdapter().Fill(dataSet, row("QuoteTemplateID"))
    End Sub

End Class
End Namespace

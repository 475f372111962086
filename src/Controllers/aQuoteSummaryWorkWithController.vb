Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aQuoteSummaryWorkWithController
    Inherits WorkWithControllerBase(Of aQuoteSummaryWorkItem, ValtatiaGeneric.aQuoteSummaryDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Loads the quote summary keyed by the "QuoteSummaryID" entry of the chosen row; a missing
        ' entry makes the dictionary lookup throw.
        ValtatiaGeneric.DataAdapterFactory.GetaQuoteSummaryDataAdapter().Fill(dataSet, row("QuoteSummaryID"))
    End Sub

End Class
End Namespace

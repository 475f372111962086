Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aWorkSummaryWorkWithController
    Inherits WorkWithControllerBase(Of aWorkSummaryWorkItem, ValtatiaGeneric.aWorkSummaryDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Fills the data set with the summary keyed by the WorkSummaryID entry of row; if that
        ' entry is missing, the dictionary indexer throws.
        ValtatiaGeneric.DataAdapterFactory.GetaWorkSummaryDataAdapter().Fill(dataSet, row("WorkSummaryID"))
    End Sub

End Class
End Namespace

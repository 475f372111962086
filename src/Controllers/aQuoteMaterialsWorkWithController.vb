Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aQuoteMaterialsWorkWithController
    Inherits WorkWithControllerBase(Of aQuoteMaterialsWorkItem, ValtatiaGeneric.aQuoteMaterialsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Loads the quote material keyed by the "QuoteMaterialID" entry of the chosen row; a
        ' missing entry makes the dictionary lookup throw.
        ValtatiaGeneric.DataAdapterFactory.GetaQuoteMaterialsDataAdapter().Fill(dataSet, row("QuoteMaterialID"))
    End Sub

End Class
End Namespace

Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xLicensesWorkWithController
    Inherits WorkWithControllerBase(Of xLicensesWorkItem, ValtatiaGeneric.xLicensesDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Loads into dataSet the record whose key is stored under "LicenseKey"; a dictionary
        ' lacking that key throws KeyNotFoundException.
        ValtatiaGeneric.DataAdapterFactory.GetxLicensesDataAdapter().Fill(dataSet, row("LicenseKey"))
    End Sub

End Class
End Namespace

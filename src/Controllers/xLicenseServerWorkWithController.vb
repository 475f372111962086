Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xLicenseServerWorkWithController
    Inherits WorkWithControllerBase(Of xLicenseServerWorkItem, ValtatiaGeneric.xLicenseServerDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' The value under "LicenseServerKey" picks the record to load into dataSet; a dictionary
        ' without that key throws KeyNotFoundException before the adapter runs.
        ValtatiaGeneric.DataAdapterFactory.GetxLicenseServerDataAdapter().Fill(dataSet, row("LicenseServerKey"))
    End Sub

End Class
End Namespace

Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xErrorLoggingWorkWithController
    Inherits WorkWithControllerBase(Of xErrorLoggingWorkItem, ValtatiaGeneric.xErrorLoggingDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Reads "LogId" from the dictionary, which throws KeyNotFoundException if the key is
        ' absent, and loads the record with that key into dataSet.
        ValtatiaGeneric.DataAdapterFactory.GetxErrorLoggingDataAdapter().Fill(dataSet, row("LogId"))
    End Sub

End Class
End Namespace

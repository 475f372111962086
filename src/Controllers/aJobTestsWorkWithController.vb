Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aJobTestsWorkWithController
    Inherits WorkWithControllerBase(Of aJobTestsWorkItem, ValtatiaGeneric.aJobTestsDataSet)

    ''' <summary>
    ''' Loads the job-test record into the DataSet the base class passes in, using the JobTestID
    ''' entry of row as the key.
    ''' </summary>
    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaJobTestsDataAdapter().Fill(dataSet, row("JobTestID"))
    End Sub

End Class
End Namespace

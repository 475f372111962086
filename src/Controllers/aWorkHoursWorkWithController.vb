Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aWorkHoursWorkWithController
    Inherits WorkWithControllerBase(Of aWorkHoursWorkItem, ValtatiaGeneric.aWorkHoursDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Fills the data set with the record keyed by the WorkHourID entry of row; a dictionary
        ' without that entry throws before any data is read.
        ValtatiaGeneric.DataAdapterFactory.GetaWorkHoursDataAdapter().Fill(dataSet, row("WorkHourID"))
    End Sub

End Class
End Namespace

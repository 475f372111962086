' Work-with controller for aClientSupply whose only behaviour is Fill, which loads the typed
' dataset through its adapter using the "ClientSupplyID" entry of the key dictionary; a missing
' entry throws KeyNotFoundException.
Option Strict Off
Option Explicit On

Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.UI.WinForms
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aClientSupplyWorkWithController
    Inherits WorkWithControllerBase(Of aClientSupplyWorkItem, ValtatiaGeneric.aClientSupplyDataSet)

    Public KeysRow As ValtatiaGeneric.aClientSupplyDataSet.aClientSupplyRow

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaClientSupplyDataAdapter().Fill(dataSet, row("ClientSupplyID"))
    End Sub


End Class
End Namespace

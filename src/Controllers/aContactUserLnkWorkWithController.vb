' Work-with controller for aContactUserLnk with only Fill, which loads the typed dataset through
' its adapter using the "ContactUserID" entry of the key dictionary; a missing entry throws
' KeyNotFoundException.
Option Strict Off
Option Explicit On

Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.UI.WinForms
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aContactUserLnkWorkWithController
    Inherits WorkWithControllerBase(Of aContactUserLnkWorkItem, ValtatiaGeneric.aContactUserLnkDataSet)

    Public KeysRow As ValtatiaGeneric.aContactUserLnkDataSet.aContactUserLnkRow

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaContactUserLnkDataAdapter().Fill(dataSet, row("ContactUserID"))
    End Sub

End Class
End Namespace

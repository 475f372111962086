Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aLocationsWorkWithController
    Inherits WorkWithControllerBase(Of aLocationsWorkItem, ValtatiaGeneric.aLocationsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaLocationsDataAdapter().Fill(dataSet, row("LocationID"))
    End Sub

#Region "aInventory ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aInventory")> _
    Public Sub ShowaInventory(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aInventoryWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aInventoryWorkWithWorkItem)("ValtatiaGeneric.aInventoryFillByLocationID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aInventoryWorkWithWorkItem)("ValtatiaGeneric.aInventoryFillByLocationID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByLocationID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace

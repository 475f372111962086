Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aPartsWorkWithController
    Inherits WorkWithControllerBase(Of aPartsWorkItem, ValtatiaGeneric.aPartsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' The row dictionary must hold a "PartID" entry, because the generic IDictionary indexer
        ' throws KeyNotFoundException when the key is absent; that value is the key the parts
        ' adapter fills by.
        ValtatiaGeneric.DataAdapterFactory.GetaPartsDataAdapter().Fill(dataSet, row("PartID"))
    End Sub

#Region "aInventory ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aInventory")> _
    Public Sub ShowaInventory(ByVal sender As Object, ByVal e As System.EventArgs)
        ' With no current row the handler returns without creating or showing any list.
        If Not CurrentRow Is Nothing Then
            ' The id here and the id in AddNew below must be the same string; if they differed,
            ' Get would never find the list and each click would add another one to the parent.
            Dim wit As aInventoryWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aInventoryWorkWithWorkItem)("ValtatiaGeneric.aInventoryFillByPartID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aInventoryWorkWithWorkItem)("ValtatiaGeneric.aInventoryFillByPartID")
            End If
            ' The list belongs to the parent's Items but is shown in this work item's "main"
            ' workspace, with the current row and the fill method "FillByPartID".
            wit.Show(WorkItem.Workspaces("main"), "FillByPartID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aJobParts ShowChildForm Functions"
    ''' <summary>
    ''' Same lookup-or-create pattern as ShowaInventory, under its own id so the job-parts list and
    ''' the inventory list stay separate entries in the parent.
    ''' </summary>
    <LocalCommandHandler("aJobParts")> _
    Public Sub ShowaJobParts(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aJobPartsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aJobPartsWorkWithWorkItem)("ValtatiaGeneric.aJobPartsFillByPartID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aJobPartsWorkWithWorkItem)("ValtatiaGeneric.aJobPartsFillByPartID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByPartID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aOrderParts ShowChildForm Functions"
    ''' <summary>
    ''' Same pattern for the order-parts list, under the id
    ''' "ValtatiaGeneric.aOrderPartsFillByPartID".
    ''' </summary>
    <LocalCommandHandler("aOrderParts")> _
    Public Sub ShowaOrderParts(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aOrderPartsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aOrderPartsWorkWithWorkItem)("ValtatiaGeneric.aOrderPartsFillByPartID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aOrderPartsWorkWithWorkItem)("ValtatiaGeneric.aOrderPartsFillByPartID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByPartID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aQuoteMaterials ShowChildForm Functions"
    ''' <summary>
    ''' Same pattern for the quote-materials list; across all four handlers the fill method name is
    ''' the same, and only the work item type and the id change.
    ''' </summary>
    <LocalCommandHandler("aQuoteMaterials")> _
    Public Sub ShowaQuoteMaterials(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aQuoteMaterialsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aQuoteMaterialsWorkWithWorkItem)("ValtatiaGeneric.aQuoteMaterialsFillByPartID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aQuoteMaterialsWorkWithWorkItem)("ValtatiaGeneric.aQuoteMaterialsFillByPartID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByPartID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace

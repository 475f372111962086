Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' List controller for orders: Fill loads the selected order by OrderID, and four command handlers
''' each open a reusable child list in the main workspace for the current order.
''' </summary>
Public Class aOrdersWorkWithController
    Inherits WorkWithControllerBase(Of aOrdersWorkItem, ValtatiaGeneric.aOrdersDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' The row dictionary must hold OrderID; that value, say 12, is the key the order adapter
        ' loads into dataSet.
        ValtatiaGeneric.DataAdapterFactory.GetaOrdersDataAdapter().Fill(dataSet, row("OrderID"))
    End Sub

#Region "aOrderJobs ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aOrderJobs")> _
    Public Sub ShowaOrderJobs(ByVal sender As Object, ByVal e As System.EventArgs)
        ' With no current row the command does nothing.
        If Not CurrentRow Is Nothing Then
            Dim wit As aOrderJobsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aOrderJobsWorkWithWorkItem)("ValtatiaGeneric.aOrderJobsFillByOrderID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aOrderJobsWorkWithWorkItem)("ValtatiaGeneric.aOrderJobsFillByOrderID")
            End If
            ' FillByOrderID and CurrentRow are passed on every call, first or repeated, so a
            ' reused list gets the latest row.
            wit.Show(WorkItem.Workspaces("main"), "FillByOrderID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aOrderParts ShowChildForm Functions"
    <LocalCommandHandler("aOrderParts")> _
    Public Sub ShowaOrderParts(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            ' Its own id, aOrderPartsFillByOrderID, keeps the parts list apart from the jobs list
            ' in the parent's Items.
            Dim wit As aOrderPartsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aOrderPartsWorkWithWorkItem)("ValtatiaGeneric.aOrderPartsFillByOrderID")
            If wit Is Nothing Then
                ' Created only when Get found nothing under that id, so later commands reuse this
                ' instance.
                wit = WorkItem.Parent.Items.AddNew(Of aOrderPartsWorkWithWorkItem)("ValtatiaGeneric.aOrderPartsFillByOrderID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByOrderID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aOrderSuppliers ShowChildForm Functions"
    <LocalCommandHandler("aOrderSuppliers")> _
    Public Sub ShowaOrderSuppliers(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            ' Suppliers list under its own id, with the same get-or-create in the parent as above.
            Dim wit As aOrderSuppliersWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aOrderSuppliersWorkWithWorkItem)("ValtatiaGeneric.aOrderSuppliersFillByOrderID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aOrderSuppliersWorkWithWorkItem)("ValtatiaGeneric.aOrderSuppliersFillByOrderID")
            End If
            ' Same main workspace as the other lists, with the same FillByOrderID query and
            ' CurrentRow.
            wit.Show(WorkItem.Workspaces("main"), "FillByOrderID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aReceivedOrder ShowChildForm Functions"
    <LocalCommandHandler("aReceivedOrder")> _
    Public Sub ShowaReceivedOrder(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            ' Get and AddNew share one id string, so the second lookup finds what the first call
            ' added.
            Dim wit As aReceivedOrderWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aReceivedOrderWorkWithWorkItem)("ValtatiaGeneric.aReceivedOrderFillByOrderID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aReceivedOrderWorkWithWorkItem)("ValtatiaGeneric.aReceivedOrderFillByOrderID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByOrderID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace

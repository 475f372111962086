' Empty work item; all behaviour comes from DataProviderWorkItemBase over avwInventoryUserControl.
Namespace WorkItems
    Public Class avwInventoryWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwInventoryUserControl)

    End Class
End Namespace

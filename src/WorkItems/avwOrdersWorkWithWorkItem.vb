' Empty work item; all behaviour comes from DataProviderWorkItemBase over avwOrdersUserControl.
Namespace WorkItems
    Public Class avwOrdersWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwOrdersUserControl)

    End Class
End Namespace

' Empty work item; all behaviour comes from DataProviderWorkItemBase over
' avwClientSupplyUserControl.
Namespace WorkItems
    Public Class avwClientSupplyWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwClientSupplyUserControl)

    End Class
End Namespace

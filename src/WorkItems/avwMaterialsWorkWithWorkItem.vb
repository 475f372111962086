' Empty work item; all behaviour comes from DataProviderWorkItemBase over avwMaterialsUserControl.
Namespace WorkItems
    Public Class avwMaterialsWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwMaterialsUserControl)

    End Class
End Namespace

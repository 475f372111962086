' Empty work item; all behaviour comes from DataProviderWorkItemBase over avwEquipmentUserControl.
Namespace WorkItems
    Public Class avwEquipmentWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwEquipmentUserControl)

    End Class
End Namespace

' Empty work item; all behaviour comes from DataProviderWorkItemBase over
' avwOrdersBySupplierUserControl.
Namespace WorkItems
    Public Class avwOrdersBySupplierWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwOrdersBySupplierUserControl)

    End Class
End Namespace

' Empty work item; all behaviour comes from DataProviderWorkItemBase over
' avwOrderSuppliersUserControl.
Namespace WorkItems
    Public Class avwOrderSuppliersWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwOrderSuppliersUserControl)

    End Class
End Namespace

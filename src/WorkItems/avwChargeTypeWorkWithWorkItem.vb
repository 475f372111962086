' Empty work item; DataProviderWorkItemBase over avwChargeTypeUserControl supplies all behaviour.
Namespace WorkItems
    Public Class avwChargeTypeWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwChargeTypeUserControl)

    End Class
End Namespace

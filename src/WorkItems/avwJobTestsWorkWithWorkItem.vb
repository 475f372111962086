' Empty work item; all behaviour comes from DataProviderWorkItemBase over avwJobTestsUserControl.
Namespace WorkItems
    Public Class avwJobTestsWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwJobTestsUserControl)

    End Class
End Namespace

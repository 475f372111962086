' Empty work item; all behaviour comes from DataProviderWorkItemBase over avwJobsUserControl.
Namespace WorkItems
    Public Class avwJobsWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwJobsUserControl)

    End Class
End Namespace

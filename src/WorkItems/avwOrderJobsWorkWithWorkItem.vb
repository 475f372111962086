' Empty work item; all behaviour comes from DataProviderWorkItemBase over avwOrderJobsUserControl.
Namespace WorkItems
    Public Class avwOrderJobsWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwOrderJobsUserControl)

    End Class
End Namespace

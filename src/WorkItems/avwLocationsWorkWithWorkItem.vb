' Empty work item; all behaviour comes from DataProviderWorkItemBase over avwLocationsUserControl.
Namespace WorkItems
    Public Class avwLocationsWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwLocationsUserControl)

    End Class
End Namespace

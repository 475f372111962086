' Empty work item; all behaviour comes from DataProviderWorkItemBase over
' avwHydroHoursUserControl.
Namespace WorkItems
    Public Class avwHydroHoursWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwHydroHoursUserControl)

    End Class
End Namespace

' Empty work item; all behaviour comes from DataProviderWorkItemBase over
' avwHydroSummaryUserControl.
Namespace WorkItems
    Public Class avwHydroSummaryWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwHydroSummaryUserControl)

    End Class
End Namespace

' Declares no members; DataProviderWorkItemBase typed to avwHydroSummaryGetIDUserControl supplies
' everything.
Namespace WorkItems
    Public Class avwHydroSummaryGetIDWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwHydroSummaryGetIDUserControl)

    End Class
End Namespace

' Binds vwDefaultsUserControl to the data-provider work item base and adds no members of its own.
Namespace WorkItems
    Public Class vwDefaultsWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of NetAdvantage.SmartParts.vwDefaultsUserControl)

    End Class

End Namespace

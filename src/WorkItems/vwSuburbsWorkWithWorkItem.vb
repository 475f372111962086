' Binds vwSuburbsUserControl to the data-provider work item base and adds no members of its own.
Namespace WorkItems
    Public Class vwSuburbsWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of NetAdvantage.SmartParts.vwSuburbsUserControl)

    End Class

End Namespace

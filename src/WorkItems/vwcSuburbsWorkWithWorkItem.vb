' Binds vwcSuburbsUserControl to the data-provider work item base and adds no members of its own.
Namespace WorkItems
    Public Class vwcSuburbsWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of NetAdvantage.SmartParts.vwcSuburbsUserControl)

    End Class

End Namespace

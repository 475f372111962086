' Binds vwSaluteUserControl to the data-provider work item base and adds no members of its own.
Namespace WorkItems
    Public Class vwSaluteWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of NetAdvantage.SmartParts.vwSaluteUserControl)

    End Class

End Namespace

' Binds vwStatesUserControl to the data-provider work item base and adds no members of its own.
Namespace WorkItems
    Public Class vwStatesWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of NetAdvantage.SmartParts.vwStatesUserControl)

    End Class

End Namespace

' Binds vwStatusUserControl to the data-provider work item base and adds no members of its own.
Namespace WorkItems
    Public Class vwStatusWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of NetAdvantage.SmartParts.vwStatusUserControl)

    End Class

End Namespace

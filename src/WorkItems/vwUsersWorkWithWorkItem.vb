' Binds vwUsersUserControl to the data-provider work item base and adds no members of its own.
Namespace WorkItems
    Public Class vwUsersWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of NetAdvantage.SmartParts.vwUsersUserControl)

    End Class

End Namespace

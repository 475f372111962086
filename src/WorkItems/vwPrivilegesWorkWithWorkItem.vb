' Binds vwPrivilegesUserControl to the data-provider work item base and adds no members of its
' own.
Namespace WorkItems
    Public Class vwPrivilegesWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of NetAdvantage.SmartParts.vwPrivilegesUserControl)

    End Class

End Namespace

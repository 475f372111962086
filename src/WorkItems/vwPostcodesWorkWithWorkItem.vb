' Binds vwPostcodesUserControl to the data-provider work item base and adds no members of its own.
Namespace WorkItems
    Public Class vwPostcodesWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of NetAdvantage.SmartParts.vwPostcodesUserControl)

    End Class

End Namespace

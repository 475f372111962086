' Binds vwLicensesUserControl to the data-provider work item base and adds no members of its own.
Namespace WorkItems
    Public Class vwLicensesWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of NetAdvantage.SmartParts.vwLicensesUserControl)

    End Class

End Namespace

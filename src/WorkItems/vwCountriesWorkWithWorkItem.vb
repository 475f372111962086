' Binds vwCountriesUserControl to the data-provider work item base and adds no members of its own.
Namespace WorkItems
    Public Class vwCountriesWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of NetAdvantage.SmartParts.vwCountriesUserControl)

    End Class

End Namespace

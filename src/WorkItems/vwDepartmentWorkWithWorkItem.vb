' Binds vwDepartmentUserControl to the data-provider work item base and adds no members of its
' own.
Namespace WorkItems
    Public Class vwDepartmentWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of NetAdvantage.SmartParts.vwDepartmentUserControl)

    End Class

End Namespace

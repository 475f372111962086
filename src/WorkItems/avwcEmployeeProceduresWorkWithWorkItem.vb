' Declares no members; DataProviderWorkItemBase typed to avwcEmployeeProceduresUserControl
' supplies everything.
Namespace WorkItems
    Public Class avwcEmployeeProceduresWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwcEmployeeProceduresUserControl)

    End Class
End Namespace

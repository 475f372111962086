' Declares no members; DataProviderWorkItemBase typed to avwc1EmployeeProceduresUserControl
' supplies everything.
Namespace WorkItems
    Public Class avwc1EmployeeProceduresWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwc1EmployeeProceduresUserControl)

    End Class
End Namespace

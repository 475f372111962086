' Declares no members; DataProviderWorkItemBase typed to avwEmployeeProceduresUserControl supplies
' everything.
Namespace WorkItems
    Public Class avwEmployeeProceduresWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwEmployeeProceduresUserControl)

    End Class
End Namespace

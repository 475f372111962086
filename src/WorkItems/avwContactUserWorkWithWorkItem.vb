' Empty work item; all behaviour comes from DataProviderWorkItemBase over
' avwContactUserUserControl.
Namespace WorkItems
    Public Class avwContactUserWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwContactUserUserControl)

    End Class
End Namespace

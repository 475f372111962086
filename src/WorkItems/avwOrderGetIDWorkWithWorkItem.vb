' Empty work item; all behaviour comes from DataProviderWorkItemBase over
' avwOrderGetIDUserControl.
Namespace WorkItems
    Public Class avwOrderGetIDWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwOrderGetIDUserControl)

    End Class
End Namespace

' Empty work item; all behaviour comes from DataProviderWorkItemBase over
' avwJobDetailsUserControl.
Namespace WorkItems
    Public Class avwJobDetailsWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwJobDetailsUserControl)

    End Class
End Namespace

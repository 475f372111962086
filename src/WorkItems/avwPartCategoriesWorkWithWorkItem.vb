' Empty work item; all behaviour comes from DataProviderWorkItemBase over
' avwPartCategoriesUserControl.
Namespace WorkItems
    Public Class avwPartCategoriesWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwPartCategoriesUserControl)

    End Class
End Namespace

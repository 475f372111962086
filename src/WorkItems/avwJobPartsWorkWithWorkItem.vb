' Empty work item; all behaviour comes from DataProviderWorkItemBase over avwJobPartsUserControl.
Namespace WorkItems
    Public Class avwJobPartsWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwJobPartsUserControl)

    End Class
End Namespace

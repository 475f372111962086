' Empty work item; all behaviour comes from DataProviderWorkItemBase over
' avwOrderPartsUserControl.
Namespace WorkItems
    Public Class avwOrderPartsWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwOrderPartsUserControl)

    End Class
End Namespace

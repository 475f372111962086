' Empty work item; all behaviour comes from DataProviderWorkItemBase over
' avwNDTRequestUserControl.
Namespace WorkItems
    Public Class avwNDTRequestWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwNDTRequestUserControl)

    End Class
End Namespace

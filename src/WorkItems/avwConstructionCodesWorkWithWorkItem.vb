' Declares no members; DataProviderWorkItemBase typed to avwConstructionCodesUserControl supplies
' everything.
Namespace WorkItems
    Public Class avwConstructionCodesWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwConstructionCodesUserControl)

    End Class
End Namespace

' Empty work item; all behaviour comes from DataProviderWorkItemBase over
' avwMeasureUnitsUserControl.
Namespace WorkItems
    Public Class avwMeasureUnitsWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwMeasureUnitsUserControl)

    End Class
End Namespace

' Empty work item; all behaviour comes from DataProviderWorkItemBase over
' avwJobSectionsUserControl.
Namespace WorkItems
    Public Class avwJobSectionsWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.DataProviderWorkItemBase(Of SmartParts.avwJobSectionsUserControl)

    End Class
End Namespace

' Defines the work-with work item for xDefaults, on SmartParts.xDefaultsWorkWith, and fills its
' command container when constructed. A Tasks group entry is followed by record commands whose
' site is Site & ".Tasks". Export and Relationships group entries close the array.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems


Partial Public Class xDefaultsWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of SmartParts.xDefaultsWorkWith)

    Public Sub New()
        ' The base gets "xDefaults" before Site and the container are used.
        MyBase.New("xDefaults")

        With UICommandDefinitionContainer
            ' Upper bound 10 gives 11 entries, indexes 0 to 10. Index 0 is the Tasks group.
            Dim uicdArray(10) As Deklarit.Practices.CompositeUI.UICommandDefinition
            ' Built with True as the fourth argument. Indexes 1 to 8 all sit under Site &
            ' ".Tasks".
            uicdArray(0) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Tasks", Resources.Tasks, Site, True)
            ' View needs xDefaults.Select, followed by "!xDefaults.Update" after a semicolon.
            uicdArray(1) = New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "xDefaults.Select;!xDefaults.Update")
            uicdArray(2) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xDefaults.Insert")
            uicdArray(3) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "xDefaults.Update")
            uicdArray(4) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xDefaults.Delete")
            ' Copy uses the Insert permission.
            uicdArray(5) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xDefaults.Insert")
            uicdArray(6) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Nothing, "xDefaults.Select")
            uicdArray(7) = New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xDefaults.Select")
            ' Ctrl+P, from Keys.P Or Keys.Control.
            uicdArray(8) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "xDefaults.Select")
            uicdArray(9) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Resources.toolExport, Site, False, True)
            uicdArray(10) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True)

            ' All eleven slots are filled, so the whole array goes to Add at once.
            .Add(uicdArray)

        End With

    End Sub
End Class

End Namespace

' Builds the menu and toolbar commands for the aWorkHours browse screen, a work item whose view is
' the aWorkHoursWorkWith smart part. The constructor gives the base the key "aWorkHours" and
' registers a single array of definitions. Each entry points to its parent with a Site-based
' dotted path. Tasks, Export and Relationships act as containers.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems
    Public Class aWorkHoursWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of SmartParts.aWorkHoursWorkWith)

        ''' <summary>
        ''' View needs aWorkHours.Select together with a "!"-prefixed aWorkHours.Update. Copy reuses
        ''' the Insert string, and Refresh, FillAll, Print and ExportExcel reuse Select. Shortcuts
        ''' are Insert, Delete, F5, F6 and Ctrl+P.
        ''' </summary>
        Public Sub New()
            ' The key "aWorkHours" matches the prefix of every rights string below. A
            ' Relationships container is registered, but no related-table entry is placed under
            ' it.
            MyBase.New("aWorkHours")

            '****************************************************************************
            'TOP PARENT MENU ITEM "TASKS"
            '****************************************************************************
            UICommandDefinitionContainer.Add(New UICommandDefinition() {
                New UICommandDefinition("Tasks", Resources.Tasks, Site, True),
                New UICommandDefinition("View", Resources.toolDisplay, Site + ".Tasks", DeklaritCommands.View, Nothing, "aWorkHours.Select;!aWorkHours.Update"),
                New UICommandDefinition("Insert", Resources.toolInsert, Site + ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aWorkHours.Insert"),
                New UICommandDefinition("Update", Resources.toolUpdate, Site + ".Tasks", DeklaritCommands.Update, Nothing, "aWorkHours.Update"),
                New UICommandDefinition("Delete", Resources.toolDelete, Site + ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aWorkHours.Delete"),
                New UICommandDefinition("Copy", Resources.toolCopy, Site + ".Tasks", DeklaritCommands.Copy, Nothing, "aWorkHours.Insert"),
                New UICommandDefinition("Refresh", Resources.toolRefresh, Site + ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aWorkHours.Select"),
                New UICommandDefinition("FillAll", Resources.toolLoadAll, Site + ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aWorkHours.Select"),
                New UICommandDefinition("Print", Resources.toolPrint, Site + ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "aWorkHours.Select"),
                New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None),
                New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site + ".Export", DeklaritCommands.ExportToExcel, Nothing, "aWorkHours.Select"),
                New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None)
            })
        End Sub

    End Class
End Namespace

' Builds the menu and toolbar commands for the aWeldTypes browse screen, a work item whose view is
' the aWeldTypesWorkWith smart part. The constructor gives the base the key "aWeldTypes" and then
' registers one array of command definitions. Each definition names its parent with a dotted path
' built from Site, so entries nest under Tasks, Export or Relationships. The Tasks, Export and
' Relationships entries carry no command of their own.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems
    Public Class aWeldTypesWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of SmartParts.aWeldTypesWorkWith)

        ''' <summary>
        ''' Copy is tied to aWeldTypes.Insert, and Refresh, FillAll, Print and ExportExcel to
        ''' aWeldTypes.Select. View pairs Select with a "!"-prefixed Update. Shortcuts are Insert,
        ''' Delete, F5, F6 and Ctrl+P, and Nothing leaves a command without a key.
        ''' </summary>
        Public Sub New()
            ' The key "aWeldTypes" matches the prefix of each rights string below, except aWelds.
            ' That is the single related-table entry and sits under Site + ".Relationships".
            MyBase.New("aWeldTypes")

            '****************************************************************************
            'TOP PARENT MENU ITEM "TASKS"
            '****************************************************************************
            UICommandDefinitionContainer.Add(New UICommandDefinition() {
                New UICommandDefinition("Tasks", Resources.Tasks, Site, True),
                New UICommandDefinition("View", Resources.toolDisplay, Site + ".Tasks", DeklaritCommands.View, Nothing, "aWeldTypes.Select;!aWeldTypes.Update"),
                New UICommandDefinition("Insert", Resources.toolInsert, Site + ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aWeldTypes.Insert"),
                New UICommandDefinition("Update", Resources.toolUpdate, Site + ".Tasks", DeklaritCommands.Update, Nothing, "aWeldTypes.Update"),
                New UICommandDefinition("Delete", Resources.toolDelete, Site + ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aWeldTypes.Delete"),
                New UICommandDefinition("Copy", Resources.toolCopy, Site + ".Tasks", DeklaritCommands.Copy, Nothing, "aWeldTypes.Insert"),
                New UICommandDefinition("Refresh", Resources.toolRefresh, Site + ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aWeldTypes.Select"),
                New UICommandDefinition("FillAll", Resources.toolLoadAll, Site + ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aWeldTypes.Select"),
                New UICommandDefinition("Print", Resources.toolPrint, Site + ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "aWeldTypes.Select"),
                New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None),
                New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site + ".Export", DeklaritCommands.ExportToExcel, Nothing, "aWeldTypes.Select"),
                New UICommandDefinition("aWelds", "aWelds", Site + ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aWelds.Select"),
                New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None)
            })
        End Sub

    End Class
End Namespace

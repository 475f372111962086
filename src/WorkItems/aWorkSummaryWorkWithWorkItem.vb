' Builds the menu and toolbar commands for the aWorkSummary browse screen, a work item whose view
' is the aWorkSummaryWorkWith smart part. After the base receives the key "aWorkSummary", one
' array of definitions is registered. Each definition is nested by a Site-based parent path under
' Tasks, Export or Relationships.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems
    Public Class aWorkSummaryWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of SmartParts.aWorkSummaryWorkWith)

        ''' <summary>
        ''' View combines aWorkSummary.Select with a "!"-prefixed aWorkSummary.Update. Copy shares
        ''' Insert's string, and Refresh, FillAll, Print and ExportExcel share Select's. Shortcuts
        ''' are Insert, Delete, F5, F6 and Ctrl+P.
        ''' </summary>
        Public Sub New()
            ' This key matches the prefix of every rights string below. Relationships is
            ' registered as a container, but no related-table entry is added under it.
            MyBase.New("aWorkSummary")

            '****************************************************************************
            'TOP PARENT MENU ITEM "TASKS"
            '****************************************************************************
            UICommandDefinitionContainer.Add(New UICommandDefinition() {
                New UICommandDefinition("Tasks", Resources.Tasks, Site, True),
                New UICommandDefinition("View", Resources.toolDisplay, Site + ".Tasks", DeklaritCommands.View, Nothing, "aWorkSummary.Select;!aWorkSummary.Update"),
                New UICommandDefinition("Insert", Resources.toolInsert, Site + ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aWorkSummary.Insert"),
                New UICommandDefinition("Update", Resources.toolUpdate, Site + ".Tasks", DeklaritCommands.Update, Nothing, "aWorkSummary.Update"),
                New UICommandDefinition("Delete", Resources.toolDelete, Site + ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aWorkSummary.Delete"),
                New UICommandDefinition("Copy", Resources.toolCopy, Site + ".Tasks", DeklaritCommands.Copy, Nothing, "aWorkSummary.Insert"),
                New UICommandDefinition("Refresh", Resources.toolRefresh, Site + ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aWorkSummary.Select"),
                New UICommandDefinition("FillAll", Resources.toolLoadAll, Site + ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aWorkSummary.Select"),
                New UICommandDefinition("Print", Resources.toolPrint, Site + ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "aWorkSummary.Select"),
                New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None),
                New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site + ".Export", DeklaritCommands.ExportToExcel, Nothing, "aWorkSummary.Select"),
                New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None)
            })
        End Sub

    End Class
End Namespace

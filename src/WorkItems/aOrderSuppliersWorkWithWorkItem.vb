' Builds the work-with work item for aOrderSuppliers. It passes that record name to the base
' constructor and then registers the whole command tree in a single Add call.
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources

Namespace WorkItems
    Public Class aOrderSuppliersWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of SmartParts.aOrderSuppliersWorkWith)

        Public Sub New()
            ' The command paths below are built from Site as it stands after this base call.
            MyBase.New("aOrderSuppliers")
            ' Unlike the selection-list version, this array starts with a "Tasks" definition
            ' placed at Site. That entry is the parent that View through Print name as Site &
            ' ".Tasks", and ExportExcel likewise names Site & ".Export", the Export entry's path.
            ' Copy shares Insert's permission. Refresh, FillAll, Print and ExportExcel share
            ' Select's. View's permission holds two semicolon-separated entries, the second
            ' prefixed with '!'. Insert, Delete, F5, F6 and Ctrl+P are the only shortcuts, and the
            ' rest pass Nothing.
            UICommandDefinitionContainer.Add(New UICommandDefinition() {New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
                       New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aOrderSuppliers.Select;!aOrderSuppliers.Update"), _
                               New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, New Keys?(Keys.Insert), "aOrderSuppliers.Insert"), _
                                           New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aOrderSuppliers.Update"), _
                        New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, New Keys?(Keys.Delete), "aOrderSuppliers.Delete"), _
                New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aOrderSuppliers.Insert"), _
               New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, New Keys?(Keys.F5), "aOrderSuppliers.Select"), _
                                       New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, New Keys?(Keys.F6), "aOrderSuppliers.Select"), _
                                    New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, New Keys?(Keys.P Or Keys.Control), "aOrderSuppliers.Select"), _
                                    New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None), _
                                           New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aOrderSuppliers.Select"), _
                                      New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None)})
        End Sub
    End Class
End Namespace

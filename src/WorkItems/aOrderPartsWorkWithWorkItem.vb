' Sets up the work-with view for aOrderParts by handing the table name to the generic base class
' and registering its commands. It adds its own "Tasks" entry first in the array, and the
' following entries use Site & ".Tasks" as their parent path, so that node already exists when
' they are listed.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.SmartParts
Imports Deklarit.Resources
Namespace WorkItems
    Public Class aOrderPartsWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of aOrderPartsWorkWith)
        Public Sub New()
            MyBase.New("aOrderParts")
            With UICommandDefinitionContainer
                ' Insert and Delete map to their own keys, F5 to reload, F6 to fill all, and
                ' Keys.Control Or Keys.P combines into Ctrl+P for Print. View, Update, Copy and
                ' ExportExcel get Nothing and so have no shortcut. The key strings name
                ' aOrderParts operations; View pairs Select with a "!"-prefixed Update, separated
                ' by a semicolon.
                .Add(New UICommandDefinition() { _
                    New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
                    New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aOrderParts.Select;!aOrderParts.Update"), _
                    New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aOrderParts.Insert"), _
                    New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aOrderParts.Update"), _
                    New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aOrderParts.Delete"), _
                    New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aOrderParts.Insert"), _
                    New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aOrderParts.Select"), _
                    New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aOrderParts.Select"), _
                    New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "aOrderParts.Select"), _
                    New UICommandDefinition("Export", Resources.toolExport, Site, False, True), _
                    New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aOrderParts.Select"), _
                    New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True) _
                })
            End With
        End Sub
    End Class
End Namespace

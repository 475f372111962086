Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources

Namespace WorkItems
    ''' <summary>
    ''' Work-with screen for aOrders. It has the list commands used on the other screens, plus four
    ''' relationship links.
    ''' </summary>
    Public Class aOrdersWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of SmartParts.aOrdersWorkWith)

        ''' <summary>
        ''' Builds every command of this screen as one array handed to a single Add call. Shortcuts
        ''' are nullable Keys: Insert, Delete, F5 for Refresh, F6 for FillAll, and Keys.P Or
        ''' Keys.Control for Print, a bitwise flag combination meaning Ctrl+P. The remaining
        ''' commands pass Nothing there. The Export and Relationships group entries use another
        ''' constructor overload ending in DeklaritMode.None. Relationships is listed last, after
        ''' the four links placed under it, while Export comes before its ExportExcel child. The
        ''' four relationship captions are plain strings equal to their command names rather than
        ''' Resources entries.
        ''' </summary>
        Public Sub New()
            ' Passes "aOrders" to the base constructor before any commands are added. The same
            ' literal also prefixes each aOrders permission string below, so changing it here
            ' leaves those strings unchanged. A permission string can hold more than one name
            ' joined by semicolons, as View's does.
            MyBase.New("aOrders")
            ' Tasks is declared first as the group for the ".Tasks" commands. Each relationship
            ' link sits under Site & ".Relationships" and is gated by the related entity's Select
            ' permission, not by an aOrders one. View also names aOrders.Update with a leading
            ' "!". Copy needs aOrders.Insert.
            UICommandDefinitionContainer.Add(New UICommandDefinition() {New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
                       New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aOrders.Select;!aOrders.Update"), _
                               New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, New Keys?(Keys.Insert), "aOrders.Insert"), _
                                           New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aOrders.Update"), _
                        New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, New Keys?(Keys.Delete), "aOrders.Delete"), _
                New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aOrders.Insert"), _
               New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, New Keys?(Keys.F5), "aOrders.Select"), _
                                       New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, New Keys?(Keys.F6), "aOrders.Select"), _
                                    New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, New Keys?(Keys.P Or Keys.Control), "aOrders.Select"), _
                                    New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None), _
                                           New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aOrders.Select"), _
                    New UICommandDefinition("aOrderJobs", "aOrderJobs", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aOrderJobs.Select"), _
                                               New UICommandDefinition("aOrderParts", "aOrderParts", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aOrderParts.Select"), _
                                               New UICommandDefinition("aOrderSuppliers", "aOrderSuppliers", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aOrderSuppliers.Select"), _
                                               New UICommandDefinition("aReceivedOrder", "aReceivedOrder", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aReceivedOrder.Select"), _
                                      New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None)})
        End Sub
    End Class
End Namespace

' Registers the commands for a work-with view over aParts records. The constructor passes the
' entity name to the generic base, then adds a Tasks group of CRUD, refresh, print and load-all
' commands, an Excel export under an Export group, and four relationship links. Except for the
' "Tasks" entry, the list matches the one aPartsSelectionListWorkItem adds when CRUD commands are
' requested.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.SmartParts
Imports DeKlarit.Resources

Namespace WorkItems

#Region "aPartsWorkWithWorkItem"
Public Class aPartsWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of aPartsWorkWith)

    Public Sub New()
        ' Site, which every path below relies on, becomes available from the base once this call
        ' has run.
        MyBase.New("aParts")

        ' View is the only entry whose permission string has two parts, split by a semicolon, with
        ' "!" before the second part. Copy is gated by "aParts.Insert" just like Insert. Delete
        ' and Insert are bound to their own keys, F5 and F6 to refresh and load-all, and Ctrl+P to
        ' print. Each relationship entry uses the related table's name as its label and its Select
        ' permission.
        UICommandDefinitionContainer.Add(New UICommandDefinition() { _
            New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
            New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aParts.Select;!aParts.Update"), _
            New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aParts.Insert"), _
            New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aParts.Update"), _
            New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aParts.Delete"), _
            New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aParts.Insert"), _
            New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aParts.Select"), _
            New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aParts.Select"), _
            New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aParts.Select"), _
            New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None), _
            New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aParts.Select"), _
            New UICommandDefinition("aInventory", "aInventory", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aInventory.Select"), _
            New UICommandDefinition("aJobParts", "aJobParts", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aJobParts.Select"), _
            New UICommandDefinition("aOrderParts", "aOrderParts", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aOrderParts.Select"), _
            New UICommandDefinition("aQuoteMaterials", "aQuoteMaterials", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aQuoteMaterials.Select"), _
            New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None) _
        })
    End Sub


End Class
#End Region
End Namespace

' Registers the toolbar and menu commands for a work-with view over aPartCategories records. The
' constructor passes the entity name to the generic base, then adds one array of command
' definitions in a single call. The array holds a Tasks group with view, edit, refresh, print and
' load-all commands, an Export group with Excel export, and a Relationships group with one link to
' aParts. Each command is placed by a dotted path built from the base's Site.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.SmartParts
Imports Deklarit.Resources

Namespace WorkItems

#Region "aPartCategoriesWorkWithWorkItem"
Public Class aPartCategoriesWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of aPartCategoriesWorkWith)

    Public Sub New()
        ' Site is read from the base in every path below, so the base has to be constructed with
        ' the entity name first.
        MyBase.New("aPartCategories")

        ' Parents are named by path: Site & ".Tasks" puts an entry under "Tasks", Site & ".Export"
        ' under "Export", and Site & ".Relationships" under "Relationships", which comes after the
        ' aParts entry in the array. Keys.P Or Keys.Control combines flags into Ctrl+P, and
        ' Nothing leaves a command without a shortcut. The last string has the same
        ' Entity.Operation form that aPartsWorkItem assigns to PermissionName, so Insert and Copy
        ' share "aPartCategories.Insert".
        UICommandDefinitionContainer.Add(New UICommandDefinition() { _
            New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
            New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aPartCategories.Select;!aPartCategories.Update"), _
            New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aPartCategories.Insert"), _
            New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aPartCategories.Update"), _
            New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aPartCategories.Delete"), _
            New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aPartCategories.Insert"), _
            New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aPartCategories.Select"), _
            New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aPartCategories.Select"), _
            New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aPartCategories.Select"), _
            New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None), _
            New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aPartCategories.Select"), _
            New UICommandDefinition("aParts", "aParts", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aParts.Select"), _
            New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None) _
        })
    End Sub


End Class
#End Region
End Namespace

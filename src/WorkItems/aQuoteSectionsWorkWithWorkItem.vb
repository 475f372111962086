' Defines the list screen for aQuoteSections records on the generic work-with base, typed to
' aQuoteSectionsWorkWith. After passing the entity name to the base, the constructor adds one
' array of definitions. These form Tasks, Export and Relationships groups at Site, with actions
' under the matching child paths. Most actions are gated on aQuoteSections rights, while the
' aQuotes relationship entry is gated on aQuotes Select.
Imports Microsoft.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WinForms
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports DeklaritLibrary.FormEventEnums
Imports NetAdvantage.SmartParts
Imports NetAdvantage.Resources

Namespace WorkItems
Public Class aQuoteSectionsWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of aQuoteSectionsWorkWith)

    Public Sub New()
        ' Site is read only after this base call completes, when the array below concatenates it
        ' into child paths.
        MyBase.New("aQuoteSections")

        ' For a Site of 'S', the CRUD actions sit at 'S.Tasks', Excel export at 'S.Export' and the
        ' aQuotes link at 'S.Relationships'. The shortcut keys match the other work-with screens:
        ' Insert, Delete, F5, F6 and Ctrl+P. Copy uses the Insert permission, and View pairs
        ' Select with a '!'-prefixed Update entry.
        UICommandDefinitionContainer.Add(New UICommandDefinition() { _
            New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Site, True), _
            New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, String.Concat(Site, ".Tasks"), DeklaritCommands.View, Nothing, "aQuoteSections.Select;!aQuoteSections.Update"), _
            New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, String.Concat(Site, ".Tasks"), DeklaritCommands.Insert, Keys.Insert, "aQuoteSections.Insert"), _
            New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, String.Concat(Site, ".Tasks"), DeklaritCommands.Update, Nothing, "aQuoteSections.Update"), _
            New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, String.Concat(Site, ".Tasks"), DeklaritCommands.Delete, Keys.Delete, "aQuoteSections.Delete"), _
            New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, String.Concat(Site, ".Tasks"), DeklaritCommands.Copy, Nothing, "aQuoteSections.Insert"), _
            New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, String.Concat(Site, ".Tasks"), DeklaritCommands.ReLoad, Keys.F5, "aQuoteSections.Select"), _
            New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, String.Concat(Site, ".Tasks"), DeklaritCommands.FillAll, Keys.F6, "aQuoteSections.Select"), _
            New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, String.Concat(Site, ".Tasks"), DeklaritCommands.Print, Keys.Control Or Keys.P, "aQuoteSections.Select"), _
            New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True, DeklaritMode.None), _
            New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, String.Concat(Site, ".Export"), DeklaritCommands.ExportToExcel, Nothing, "aQuoteSections.Select"), _
            New UICommandDefinition("aQuotes", "aQuotes", String.Concat(Site, ".Relationships"), DeklaritCommands.RelatedTable, Nothing, "aQuotes.Select"), _
            New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True, DeklaritMode.None) _
        })

    End Sub
End Class
End Namespace

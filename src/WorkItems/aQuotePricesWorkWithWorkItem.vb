' Defines the list screen for aQuotePrices records on the generic work-with base, typed to
' aQuotePricesWorkWith. The constructor names the entity and then adds one array of definitions.
' Group entries live at Site, and actions sit under paths formed by appending a group name to
' Site. Each action carries a permission string on aQuotePrices.
Imports Microsoft.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WinForms
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports DeklaritLibrary.FormEventEnums
Imports NetAdvantage.SmartParts
Imports NetAdvantage.Resources

Namespace WorkItems
Public Class aQuotePricesWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of aQuotePricesWorkWith)

    Public Sub New()
        ' Site is read only after this base call returns, when the array below builds its child
        ' paths.
        MyBase.New("aQuotePrices")

        ' If Site were 'Main', the actions would sit at 'Main.Tasks' and Excel export at
        ' 'Main.Export'. The Insert and Delete keys bind to the actions of the same name, F5 and
        ' F6 drive Refresh and FillAll, and Ctrl+P prints. Copy is gated by Insert, and View pairs
        ' Select with a '!'-prefixed Update entry.
        UICommandDefinitionContainer.Add(New UICommandDefinition() { _
            New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Site, True), _
            New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, String.Concat(Site, ".Tasks"), DeklaritCommands.View, Nothing, "aQuotePrices.Select;!aQuotePrices.Update"), _
            New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, String.Concat(Site, ".Tasks"), DeklaritCommands.Insert, Keys.Insert, "aQuotePrices.Insert"), _
            New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, String.Concat(Site, ".Tasks"), DeklaritCommands.Update, Nothing, "aQuotePrices.Update"), _
            New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, String.Concat(Site, ".Tasks"), DeklaritCommands.Delete, Keys.Delete, "aQuotePrices.Delete"), _
            New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, String.Concat(Site, ".Tasks"), DeklaritCommands.Copy, Nothing, "aQuotePrices.Insert"), _
            New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, String.Concat(Site, ".Tasks"), DeklaritCommands.ReLoad, Keys.F5, "aQuotePrices.Select"), _
            New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, String.Concat(Site, ".Tasks"), DeklaritCommands.FillAll, Keys.F6, "aQuotePrices.Select"), _
            New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, String.Concat(Site, ".Tasks"), DeklaritCommands.Print, Keys.Control Or Keys.P, "aQuotePrices.Select"), _
            New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True, DeklaritMode.None), _
            New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, String.Concat(Site, ".Export"), DeklaritCommands.ExportToExcel, Nothing, "aQuotePrices.Select"), _
            New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True, DeklaritMode.None) _
        })

    End Sub
End Class
End Namespace

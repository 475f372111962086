' Configures the work-with item for aReceivedOrder records. After the generic base receives the
' entity name, one array of definitions is added. It holds a Tasks group with the record and list
' commands, an Export group with the Excel export, and an empty Relationships group. Each leaf's
' last argument names the aReceivedOrder permission that governs it.
Imports System.Windows.Forms

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
    Public Class aReceivedOrderWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aReceivedOrderWorkWith)

        '#Region "Constructor and initializing"

        Public Sub New()
            ' Site, used for every parent path below, is only available once this base call has
            ' run.
            MyBase.New("aReceivedOrder")
            ' Refresh and FillAll take F5 and F6, Print takes Ctrl+P from the combined Keys flags,
            ' and Insert and Delete map to the keys of the same name. Copy shares Insert's
            ' permission, and View's string adds Update with a '!' prefix next to Select.
            UICommandDefinitionContainer.Add(New UICommandDefinition() {
                New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Site, True),
                New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aReceivedOrder.Select;!aReceivedOrder.Update"),
                New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aReceivedOrder.Insert"),
                New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aReceivedOrder.Update"),
                New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aReceivedOrder.Delete"),
                New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aReceivedOrder.Insert"),
                New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aReceivedOrder.Select"),
                New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aReceivedOrder.Select"),
                New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aReceivedOrder.Select"),
                New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True, DeklaritMode.none),
                New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aReceivedOrder.Select"),
                New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True, DeklaritMode.none)
            })
        End Sub

        '#End Region

    End Class

End Namespace

' Sets up the work-with item for aSpools records. The constructor passes the entity name to the
' generic base, then adds one array of command definitions addressed by paths beneath Site. These
' form a Tasks group of record and list commands, an Export group with the Excel export, and a
' Relationships group. Unlike the other work-with items, that Relationships group holds entries
' for aSpoolTests and aWelds. Every leaf names the permission that gates it.
Imports System.Windows.Forms

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
    Public Class aSpoolsWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aSpoolsWorkWith)

        '#Region "Constructor and initializing"

        Public Sub New()
            ' Site, which comes from the base, is read by the Add below to build each parent path.
            MyBase.New("aSpools")
            ' The two relationship entries open related tables through the RelatedTable command
            ' and require Select on that table, not on aSpools. Their captions are literal names
            ' rather than resource strings. Copy is gated by Insert, and Ctrl+P comes from Keys.P
            ' Or Keys.Control.
            UICommandDefinitionContainer.Add(New UICommandDefinition() {
                New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Site, True),
                New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aSpools.Select;!aSpools.Update"),
                New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aSpools.Insert"),
                New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aSpools.Update"),
                New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aSpools.Delete"),
                New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aSpools.Insert"),
                New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aSpools.Select"),
                New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aSpools.Select"),
                New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aSpools.Select"),
                New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True, DeklaritMode.none),
                New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aSpools.Select"),
                New UICommandDefinition("aSpoolTests", "aSpoolTests", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aSpoolTests.Select"),
                New UICommandDefinition("aWelds", "aWelds", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aWelds.Select"),
                New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True, DeklaritMode.none)
            })
        End Sub

        '#End Region

    End Class

End Namespace

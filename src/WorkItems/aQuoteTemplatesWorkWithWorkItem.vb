' Builds the command set for a work-with item over aQuoteTemplates records. The constructor first
' hands the entity name to the generic base, then registers one batch of command definitions whose
' parent paths are built from the inherited Site. The commands hang off Site in three groups,
' Tasks, Export and Relationships. Each leaf command carries a permission string naming the
' aQuoteTemplates operation that gates it.
Imports System.Windows.Forms

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
    Public Class aQuoteTemplatesWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aQuoteTemplatesWorkWith)

        '#Region "Constructor and initializing"

        Public Sub New()
            ' The base call runs before anything else, so Site is ready when the next statement
            ' reads it to form every parent path.
            MyBase.New("aQuoteTemplates")
            ' Keys.P Or Keys.Control combines the two flags into Ctrl+P. Copy is gated by the
            ' Insert permission rather than a Copy permission, and View's string lists Select
            ' alongside Update prefixed with '!'. The Relationships group gets no children here.
            UICommandDefinitionContainer.Add(New UICommandDefinition() {
                New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Site, True),
                New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aQuoteTemplates.Select;!aQuoteTemplates.Update"),
                New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aQuoteTemplates.Insert"),
                New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aQuoteTemplates.Update"),
                New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aQuoteTemplates.Delete"),
                New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aQuoteTemplates.Insert"),
                New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aQuoteTemplates.Select"),
                New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aQuoteTemplates.Select"),
                New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aQuoteTemplates.Select"),
                New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True, DeklaritMode.none),
                New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aQuoteTemplates.Select"),
                New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True, DeklaritMode.none)
            })
        End Sub

        '#End Region

    End Class

End Namespace

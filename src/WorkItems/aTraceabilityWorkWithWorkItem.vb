' Builds the command set for the aTraceability work-with screen. The generic base is given the
' aTraceabilityWorkWith smart part type, and the constructor adds twelve UI command definitions in
' one call. Three of them, Tasks, Export and Relationships, are top-level entries under Site. The
' rest sit below Tasks or Export.
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.Constants

Namespace WorkItems
Public Class aTraceabilityWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aTraceabilityWorkWith)
    Public Sub New()
        ' This name is also the prefix of every token string below, e.g. aTraceability.Update.
        ' Site is read only after this call returns.
        MyBase.New("aTraceability")
        With UICommandDefinitionContainer()
            ' Children find their group by string: Site & ".Tasks" matches the Tasks entry and
            ' Site & ".Export" matches Export. Renaming a group means changing both spellings.
            ' Nothing is placed under Relationships here. Keys.Control Or Keys.P combines the Ctrl
            ' flag with P.
            .Add(New UICommandDefinition() {
                New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Site, True),
                New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aTraceability.Select;!aTraceability.Update"),
                New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aTraceability.Insert"),
                New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aTraceability.Update"),
                New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aTraceability.Delete"),
                New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aTraceability.Insert"),
                New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aTraceability.Select"),
                New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aTraceability.Select"),
                New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "aTraceability.Select"),
                New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True, DeklaritMode.None),
                New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aTraceability.Select"),
                New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True, DeklaritMode.None)
            })
        End With

    End Sub
End Class
End Namespace

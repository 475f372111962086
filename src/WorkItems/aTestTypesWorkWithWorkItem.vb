' Builds the command set for the aTestTypes work-with screen. The generic base is given the
' aTestTypesWorkWith smart part type, and the constructor registers thirteen UI command
' definitions with the base's container. Tasks, Export and Relationships are group entries. The
' other commands hang beneath them through parent paths made from Site plus a group suffix.
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.Constants

Namespace WorkItems
Public Class aTestTypesWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aTestTypesWorkWith)
    Public Sub New()
        ' The entity name passed to the base is the same prefix used in the token strings below,
        ' such as aTestTypes.Select. Site is read only after this call returns, so every parent
        ' path uses whatever value the base constructor left in it.
        MyBase.New("aTestTypes")
        With UICommandDefinitionContainer()
            ' Each child's parent path repeats a group entry's name, e.g. Site & ".Export" for
            ' ExportExcel under Export. The aTests entry is the only definition naming another
            ' entity, so its token is aTests.Select. Keys.Control Or Keys.P combines the Ctrl
            ' modifier flag with the P key code. Entries passing Nothing get no shortcut key.
            .Add(New UICommandDefinition() {
                New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Site, True),
                New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aTestTypes.Select;!aTestTypes.Update"),
                New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aTestTypes.Insert"),
                New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aTestTypes.Update"),
                New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aTestTypes.Delete"),
                New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aTestTypes.Insert"),
                New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aTestTypes.Select"),
                New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aTestTypes.Select"),
                New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "aTestTypes.Select"),
                New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True, DeklaritMode.None),
                New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aTestTypes.Select"),
                New UICommandDefinition("aTests", "aTests", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aTests.Select"),
                New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True, DeklaritMode.None)
            })
        End With

    End Sub
End Class
End Namespace

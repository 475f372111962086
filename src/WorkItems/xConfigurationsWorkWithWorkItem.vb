' Defines the work-with screen for xConfigurations by passing the xConfigurationsWorkWith smart
' part type and the "xConfigurations" name to the generic base, then registering its commands in
' the constructor. The Tasks, Export and Relationships group entries sit at Me.Site, and their
' children use Me.Site plus "." and the group name. No entry is placed under .Relationships, so
' that group gets no children from this array.
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI

Namespace WorkItems
    Public Class xConfigurationsWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of SmartParts.xConfigurationsWorkWith)

#Region " Constructor "

        Public Sub New()
            MyBase.New("xConfigurations")

            ' A null shortcut, used for commands without a key binding. Insert and Delete map to
            ' the keys of the same name, Refresh and FillAll to F5 and F6, and Print to Control Or
            ' P.
            Dim noShortcut As Global.System.Nullable(Of Global.System.Windows.Forms.Keys) = Nothing

            ' Every entry except the three groups carries an xConfigurations permission string.
            ' Copy reuses Insert, and View pairs Select with a "!"-prefixed Update entry,
            ' separated by a semicolon.
            UICommandDefinitionContainer.Add(New UICommandDefinition() {New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Me.Site, True), _
            New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, noShortcut, "xConfigurations.Select;!xConfigurations.Update"), _
            New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, Global.System.Windows.Forms.Keys.Insert, "xConfigurations.Insert"), _
            New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, noShortcut, "xConfigurations.Update"), _
            New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, Global.System.Windows.Forms.Keys.Delete, "xConfigurations.Delete"), _
            New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, noShortcut, "xConfigurations.Insert"), _
            New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, Global.System.Windows.Forms.Keys.F5, "xConfigurations.Select"), _
            New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, Global.System.Windows.Forms.Keys.F6, "xConfigurations.Select"), _
            New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, Global.System.Windows.Forms.Keys.Control Or Global.System.Windows.Forms.Keys.P, "xConfigurations.Select"), _
            New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Me.Site, False, True, CType(0, DeklaritMode)), _
            New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, noShortcut, "xConfigurations.Select"), _
            New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Me.Site, False, True, CType(0, DeklaritMode))})

        End Sub

#End Region

    End Class
End Namespace

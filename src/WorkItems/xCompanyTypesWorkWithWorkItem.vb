' Defines the work-with screen for xCompanyTypes by passing the xCompanyTypesWorkWith smart part
' type and the "xCompanyTypes" name to the generic base, then registering every command in the
' constructor. Site strings arrange the commands in a tree. Tasks, Export and Relationships sit at
' Me.Site, and their children append "." plus the group name, so a renamed group must be renamed
' in each child site too.
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI

Namespace WorkItems
    Public Class xCompanyTypesWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of SmartParts.xCompanyTypesWorkWith)

#Region " Constructor "

        Public Sub New()
            MyBase.New("xCompanyTypes")

            ' A null shortcut, used for commands with no key binding. The rest pass Insert,
            ' Delete, F5, F6 or Control Or P; the last combines a modifier flag with a key code.
            Dim noShortcut As Global.System.Nullable(Of Global.System.Windows.Forms.Keys) = Nothing

            ' Copy reuses xCompanyTypes.Insert, and View pairs Select with a "!"-prefixed Update
            ' entry. The only related-table entry, xCompanies, is gated by xCompanies.Select
            ' instead of an xCompanyTypes permission.
            UICommandDefinitionContainer.Add(New UICommandDefinition() {New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Me.Site, True), _
            New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, noShortcut, "xCompanyTypes.Select;!xCompanyTypes.Update"), _
            New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, Global.System.Windows.Forms.Keys.Insert, "xCompanyTypes.Insert"), _
            New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, noShortcut, "xCompanyTypes.Update"), _
            New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, Global.System.Windows.Forms.Keys.Delete, "xCompanyTypes.Delete"), _
            New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, noShortcut, "xCompanyTypes.Insert"), _
            New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, Global.System.Windows.Forms.Keys.F5, "xCompanyTypes.Select"), _
            New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, Global.System.Windows.Forms.Keys.F6, "xCompanyTypes.Select"), _
            New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, Global.System.Windows.Forms.Keys.Control Or Global.System.Windows.Forms.Keys.P, "xCompanyTypes.Select"), _
            New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Me.Site, False, True, CType(0, DeklaritMode)), _
            New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, noShortcut, "xCompanyTypes.Select"), _
            New UICommandDefinition("xCompanies", "xCompanies", Me.Site & ".Relationships", DeklaritCommands.RelatedTable, noShortcut, "xCompanies.Select"), _
            New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Me.Site, False, True, CType(0, DeklaritMode))})

        End Sub

#End Region

    End Class
End Namespace

' Defines the browse ("work with") screen for xCompanies by passing the xCompaniesWorkWith smart
' part type and the "xCompanies" name to the generic work-with base, then registering the whole
' command set in the constructor. Commands form a tree through their site strings. The Tasks,
' Export and Relationships group entries sit at Me.Site, and each child entry uses Me.Site plus
' "." and its group's name, so renaming a group means changing every child site with it. Each
' actionable command carries a permission string naming a table and an operation, such as
' xCompanies.Insert.
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI

Namespace WorkItems
    Public Class xCompaniesWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of SmartParts.xCompaniesWorkWith)

#Region " Constructor "

        Public Sub New()
            MyBase.New("xCompanies")

            ' A null Nullable(Of Keys), passed in the shortcut position for commands that get no
            ' key binding. The other commands pass Insert, Delete, F5, F6 or Control Or P
            ' directly; the last combines the modifier flag with the P key code.
            Dim noShortcut As Global.System.Nullable(Of Global.System.Windows.Forms.Keys) = Nothing

            ' View pairs xCompanies.Select with a "!"-prefixed xCompanies.Update entry, separated
            ' by a semicolon. Copy reuses the Insert permission string. The three related-table
            ' entries under .Relationships (aJobs, xAddresses and xContacts) each name their own
            ' table's Select permission rather than an xCompanies one.
            UICommandDefinitionContainer.Add(New UICommandDefinition() {New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Me.Site, True), _
            New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, noShortcut, "xCompanies.Select;!xCompanies.Update"), _
            New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, Global.System.Windows.Forms.Keys.Insert, "xCompanies.Insert"), _
            New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, noShortcut, "xCompanies.Update"), _
            New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, Global.System.Windows.Forms.Keys.Delete, "xCompanies.Delete"), _
            New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, noShortcut, "xCompanies.Insert"), _
            New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, Global.System.Windows.Forms.Keys.F5, "xCompanies.Select"), _
            New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, Global.System.Windows.Forms.Keys.F6, "xCompanies.Select"), _
            New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, Global.System.Windows.Forms.Keys.Control Or Global.System.Windows.Forms.Keys.P, "xCompanies.Select"), _
            New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Me.Site, False, True, CType(0, DeklaritMode)), _
            New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, noShortcut, "xCompanies.Select"), _
            New UICommandDefinition("aJobs", "aJobs", Me.Site & ".Relationships", DeklaritCommands.RelatedTable, noShortcut, "aJobs.Select"), _
            New UICommandDefinition("xAddresses", "xAddresses", Me.Site & ".Relationships", DeklaritCommands.RelatedTable, noShortcut, "xAddresses.Select"), _
            New UICommandDefinition("xContacts", "xContacts", Me.Site & ".Relationships", DeklaritCommands.RelatedTable, noShortcut, "xContacts.Select"), _
            New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Me.Site, False, True, CType(0, DeklaritMode))})

        End Sub

#End Region

    End Class
End Namespace

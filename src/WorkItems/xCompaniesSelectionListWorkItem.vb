' Builds a selection-list work item over the xCompanies work-with control. On request, it
' registers the standard data commands and links to three related tables: aJobs, xAddresses and
' xContacts. The constructors chain down to the three-argument one, which calls the base
' constructor and only then adds commands when its flag is True. Data tasks sit at Site &
' ".Tasks", Excel export at Site & ".Export" and the three table links at Site & ".Relationships".
' The Export and Relationships entries themselves sit at Site.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class xCompaniesSelectionListWorkItem
    Inherits SelectionListWorkItemBase

    ' This constructor is used for the SelectionListWorkItem at built time
    Public Sub New()
        ' Supplies a new xCompanies work-with control as the filtered view and passes True, so the
        ' parameterless path always carries commands.
        Me.New(New SmartParts.xCompaniesWorkWith, True)
    End Sub

    Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
        ' Forwards with Nothing as the unfiltered view.
        Me.New(filteredView, Nothing, addCRUDCommands)
    End Sub

    Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
        ' Calls the constructor in the base class.
        MyBase.New(filteredView, unfilteredView)

        ' Add commands here
        If addCrudCommands Then
            ' Each related-table entry needs Select on that table, such as aJobs.Select, not a
            ' permission on xCompanies. Copy needs xCompanies.Insert, and View lists Select plus a
            ' '!'-prefixed Update. Keys.P Or Keys.Control gives Ctrl+P. Entries with Nothing in
            ' the shortcut slot get no key.
            UICommandDefinitionContainer.Add(New UICommandDefinition( _
                        "View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "xCompanies.Select;!xCompanies.Update"), _
                    New UICommandDefinition( _
                        "Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xCompanies.Insert"), _
                    New UICommandDefinition( _
                        "Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "xCompanies.Update"), _
                    New UICommandDefinition( _
                        "Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xCompanies.Delete"), _
                    New UICommandDefinition( _
                        "Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xCompanies.Insert"), _
                    New UICommandDefinition( _
                        "Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "xCompanies.Select"), _
                    New UICommandDefinition( _
                        "FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xCompanies.Select"), _
                    New UICommandDefinition( _
                        "Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "xCompanies.Select"), _
                    New UICommandDefinition( _
                        "Export", Deklarit.Resources.Resources.toolExport, Site, False, True), _
                    New UICommandDefinition( _
                        "ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xCompanies.Select"), _
                    New UICommandDefinition( _
                        "aJobs", "aJobs", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aJobs.Select"), _
                    New UICommandDefinition( _
                        "xAddresses", "xAddresses", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "xAddresses.Select"), _
                    New UICommandDefinition( _
                        "xContacts", "xContacts", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "xContacts.Select"), _
                    New UICommandDefinition( _
                        "Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True))
        End If
    End Sub

End Class
End Namespace

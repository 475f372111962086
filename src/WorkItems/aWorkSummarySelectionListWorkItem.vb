' Wraps an aWorkSummary grid as a selection list, with optional CRUD and export commands. Three
' constructors chain down to one that passes the filtered and unfiltered views to
' SelectionListWorkItemBase. That constructor registers the command array only when asked to.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems
    Public Class aWorkSummarySelectionListWorkItem
        Inherits SelectionListWorkItemBase

        Public Sub New()
            ' The parameterless form creates a new aWorkSummaryWorkWith control as the filtered
            ' view and always requests the commands.
            Me.New(New SmartParts.aWorkSummaryWorkWith, True)
        End Sub

        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
            ' Supplies Nothing as the unfiltered view for callers that have a single grid.
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal unfilteredView As System.Windows.Forms.Control, ByVal addCrudCommands As Boolean)
            ' The views reach the base before the command definitions are built, because those
            ' definitions read the inherited Site.
            MyBase.New(filteredView, unfilteredView)

            ' When False, the list is only a picker and none of the entries below are registered.
            If addCrudCommands Then
                ' Every rights string is prefixed with aWorkSummary. The entries use Site +
                ' ".Tasks" as their parent, yet this class registers only the Export and
                ' Relationships containers.
                UICommandDefinitionContainer.Add(New UICommandDefinition() {
                    New UICommandDefinition("View", Resources.toolDisplay, Site + ".Tasks", DeklaritCommands.View, Nothing, "aWorkSummary.Select;!aWorkSummary.Update"),
                    New UICommandDefinition("Insert", Resources.toolInsert, Site + ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aWorkSummary.Insert"),
                    New UICommandDefinition("Update", Resources.toolUpdate, Site + ".Tasks", DeklaritCommands.Update, Nothing, "aWorkSummary.Update"),
                    New UICommandDefinition("Delete", Resources.toolDelete, Site + ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aWorkSummary.Delete"),
                    New UICommandDefinition("Copy", Resources.toolCopy, Site + ".Tasks", DeklaritCommands.Copy, Nothing, "aWorkSummary.Insert"),
                    New UICommandDefinition("Refresh", Resources.toolRefresh, Site + ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aWorkSummary.Select"),
                    New UICommandDefinition("FillAll", Resources.toolLoadAll, Site + ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aWorkSummary.Select"),
                    New UICommandDefinition("Print", Resources.toolPrint, Site + ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "aWorkSummary.Select"),
                    New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None),
                    New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site + ".Export", DeklaritCommands.ExportToExcel, Nothing, "aWorkSummary.Select"),
                    New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None)
                })
            End If
        End Sub
    End Class
End Namespace

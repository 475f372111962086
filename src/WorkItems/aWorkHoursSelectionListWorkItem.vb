' Wraps an aWorkHours grid as a selection list and can add the standard CRUD and export commands
' to it. Three constructors chain downward to one that hands the filtered and unfiltered views to
' SelectionListWorkItemBase and then registers the commands. Registration happens only when the
' flag is True.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems
    Public Class aWorkHoursSelectionListWorkItem
        Inherits SelectionListWorkItemBase

        Public Sub New()
            ' The default path builds a fresh aWorkHoursWorkWith control as the filtered view and
            ' always asks for the CRUD commands.
            Me.New(New SmartParts.aWorkHoursWorkWith, True)
        End Sub

        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
            ' Passes Nothing as the unfiltered view, so callers that have only one grid still
            ' reach the full constructor.
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        ''' <summary>
        ''' The base receives both views before any command is added, because the definitions below
        ''' are built from the inherited Site.
        ''' </summary>
        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal unfilteredView As System.Windows.Forms.Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)

            ' With False the list only shows rows. No View, Insert, Update, Delete, Copy, Refresh,
            ' FillAll, Print or Export entries are registered.
            If addCrudCommands Then
                ' The entries name Site + ".Tasks" as their parent, but this class adds no "Tasks"
                ' entry itself. Only Export and Relationships are defined here as containers.
                UICommandDefinitionContainer.Add(New UICommandDefinition() {
                    New UICommandDefinition("View", Resources.toolDisplay, Site + ".Tasks", DeklaritCommands.View, Nothing, "aWorkHours.Select;!aWorkHours.Update"),
                    New UICommandDefinition("Insert", Resources.toolInsert, Site + ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aWorkHours.Insert"),
                    New UICommandDefinition("Update", Resources.toolUpdate, Site + ".Tasks", DeklaritCommands.Update, Nothing, "aWorkHours.Update"),
                    New UICommandDefinition("Delete", Resources.toolDelete, Site + ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aWorkHours.Delete"),
                    New UICommandDefinition("Copy", Resources.toolCopy, Site + ".Tasks", DeklaritCommands.Copy, Nothing, "aWorkHours.Insert"),
                    New UICommandDefinition("Refresh", Resources.toolRefresh, Site + ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aWorkHours.Select"),
                    New UICommandDefinition("FillAll", Resources.toolLoadAll, Site + ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aWorkHours.Select"),
                    New UICommandDefinition("Print", Resources.toolPrint, Site + ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "aWorkHours.Select"),
                    New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None),
                    New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site + ".Export", DeklaritCommands.ExportToExcel, Nothing, "aWorkHours.Select"),
                    New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None)
                })
            End If
        End Sub
    End Class
End Namespace

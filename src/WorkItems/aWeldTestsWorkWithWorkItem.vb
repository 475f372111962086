' Builds the work-with work item for aWeldTests: the base is typed on the aWeldTestsWorkWith
' control and receives the entity name, and the constructor then registers the list commands.
' Unlike the selection-list variant, it adds them unconditionally and defines its own Tasks entry
' on Site, under which most commands are placed.
Option Explicit On
Option Strict On

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.SmartParts
Imports Deklarit.Resources

Namespace WorkItems
    Public Class aWeldTestsWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of aWeldTestsWorkWith)

        ''' <summary>
        ''' The Tasks entry has the True flag and no DeklaritCommands value. View needs
        ''' aWeldTests.Select with !aWeldTests.Update, Copy reuses the Insert string, and Refresh
        ''' (F5), FillAll (F6), Print (Ctrl+P) and ExportExcel need Select. Export and Relationships
        ''' carry DeklaritMode.None, and no related-table command is registered under Relationships.
        ''' </summary>
        Public Sub New()
            ' The name given here matches the prefix of every operation string in the definitions
            ' below.
            MyBase.New("aWeldTests")

            'UICommandDefinition [Enabling Expression] can be a comma separated list of expressions 
            '[Enabling Expression] strings can be prepended with "!" to indicate form state incompatibility 
            '[Active Document Selector Expression] can be a comma separated list of expressions 
            'Selector expression strings can be prepended with "!" to indicate form state incompatibility

            UICommandDefinitionContainer.Add(New UICommandDefinition() { _
                New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
                New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", _
                    DeklaritCommands.View, _
                    Nothing, "aWeldTests.Select;!aWeldTests.Update"), _
                New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", _
                    DeklaritCommands.Insert, _
                    Keys.Insert, "aWeldTests.Insert"), _
                New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", _
                    DeklaritCommands.Update, _
                    Nothing, "aWeldTests.Update"), _
                New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", _
                    DeklaritCommands.Delete, _
                    Keys.Delete, "aWeldTests.Delete"), _
                New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", _
                    DeklaritCommands.Copy, _
                    Nothing, "aWeldTests.Insert"), _
                New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", _
                    DeklaritCommands.ReLoad, _
                    Keys.F5, "aWeldTests.Select"), _
                New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", _
                    DeklaritCommands.FillAll, _
                    Keys.F6, "aWeldTests.Select"), _
                New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", _
                    DeklaritCommands.Print, _
                    Keys.Control Or Keys.P, "aWeldTests.Select"), _
                New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None), _
                New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", _
                    DeklaritCommands.ExportToExcel, _
                    Nothing, "aWeldTests.Select"), _
                New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None)})
        End Sub

    End Class
End Namespace

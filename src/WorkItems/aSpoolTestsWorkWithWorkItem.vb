' Defines the work-with work item for aSpoolTests, whose view is the aSpoolTestsWorkWith smart
' part. The constructor passes "aSpoolTests" to the base and then registers all toolbar commands
' in one call. Unlike the selection list, this set is added unconditionally, and it also defines
' the Tasks group node that the record commands hang under.
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI

Namespace WorkItems
    Public Class aSpoolTestsWorkWithWorkItem : Inherits WorkWithWorkItemBase(Of SmartParts.aSpoolTestsWorkWith)

#Region "Constructors"

        Public Sub New()
            ' This name is the same prefix used in every permission string below.
            MyBase.New("aSpoolTests")

            With MyBase.UICommandDefinitionContainer
                ' "Tasks" is defined first, with Site as its parent and a True flag, and the next
                ' eight entries use Site + ".Tasks" as their parent. Apart from this node, the
                ' list matches the selection list's commands, including shortcuts and permissions.
                ' The View entry needs "aSpoolTests.Select" plus a "!"-prefixed Update.
                .Add(New UICommandDefinition() { _
                  New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
                  New UICommandDefinition("View", Resources.toolDisplay, Site + ".Tasks", DeklaritCommands.View, Nothing, "aSpoolTests.Select;!aSpoolTests.Update"), _
                  New UICommandDefinition("Insert", Resources.toolInsert, Site + ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aSpoolTests.Insert"), _
                  New UICommandDefinition("Update", Resources.toolUpdate, Site + ".Tasks", DeklaritCommands.Update, Nothing, "aSpoolTests.Update"), _
                  New UICommandDefinition("Delete", Resources.toolDelete, Site + ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aSpoolTests.Delete"), _
                  New UICommandDefinition("Copy", Resources.toolCopy, Site + ".Tasks", DeklaritCommands.Copy, Nothing, "aSpoolTests.Insert"), _
                  New UICommandDefinition("Refresh", Resources.toolRefresh, Site + ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aSpoolTests.Select"), _
                  New UICommandDefinition("FillAll", Resources.toolLoadAll, Site + ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aSpoolTests.Select"), _
                  New UICommandDefinition("Print", Resources.toolPrint, Site + ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aSpoolTests.Select"), _
                  New UICommandDefinition("Export", Resources.toolExport, Site, False, True), _
                  New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site + ".Export", DeklaritCommands.ExportToExcel, Nothing, "aSpoolTests.Select"), _
                  New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True) _
                })
            End With

        End Sub

#End Region

    End Class

End Namespace

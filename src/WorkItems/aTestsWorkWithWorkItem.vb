' Defines the work-with work item for aTests, backed by the aTestsWorkWith smart part. The
' constructor gives the base the name "aTests" and then always registers the full command set in
' one call. That set includes the Tasks group node, the record commands under it, and two
' relationship links to aJobTests and aSpoolTests.
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI

Namespace WorkItems
    Public Class aTestsWorkWithWorkItem : Inherits WorkWithWorkItemBase(Of SmartParts.aTestsWorkWith)

#Region "Constructors"

        Public Sub New()
            ' The name given here matches the permission prefix on the record commands.
            MyBase.New("aTests")

            With MyBase.UICommandDefinitionContainer
                ' Tasks is defined first so the eight Site + ".Tasks" entries have a parent. The
                ' aJobTests and aSpoolTests links use their own tables' Select permissions,
                ' matching the aTests selection list. A change to one of the two lists usually
                ' needs the same change in the other.
                .Add(New UICommandDefinition() { _
                  New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
                  New UICommandDefinition("View", Resources.toolDisplay, Site + ".Tasks", DeklaritCommands.View, Nothing, "aTests.Select;!aTests.Update"), _
                  New UICommandDefinition("Insert", Resources.toolInsert, Site + ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aTests.Insert"), _
                  New UICommandDefinition("Update", Resources.toolUpdate, Site + ".Tasks", DeklaritCommands.Update, Nothing, "aTests.Update"), _
                  New UICommandDefinition("Delete", Resources.toolDelete, Site + ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aTests.Delete"), _
                  New UICommandDefinition("Copy", Resources.toolCopy, Site + ".Tasks", DeklaritCommands.Copy, Nothing, "aTests.Insert"), _
                  New UICommandDefinition("Refresh", Resources.toolRefresh, Site + ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aTests.Select"), _
                  New UICommandDefinition("FillAll", Resources.toolLoadAll, Site + ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aTests.Select"), _
                  New UICommandDefinition("Print", Resources.toolPrint, Site + ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aTests.Select"), _
                  New UICommandDefinition("Export", Resources.toolExport, Site, False, True), _
                  New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site + ".Export", DeklaritCommands.ExportToExcel, Nothing, "aTests.Select"), _
                  New UICommandDefinition("aJobTests", "aJobTests", Site + ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aJobTests.Select"), _
                  New UICommandDefinition("aSpoolTests", "aSpoolTests", Site + ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aSpoolTests.Select"), _
                  New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True) _
                })
            End With

        End Sub

#End Region

    End Class

End Namespace

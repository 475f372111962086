' Builds a selection-list work item for aTests records. The parameterless constructor creates an
' aTestsWorkWith view and requests commands. The two-argument form passes Nothing as the
' unfiltered view. The three-argument form hands both to the base and optionally adds the command
' batch. This batch has two related-table entries, aJobTests and aSpoolTests, each gated by that
' table's own Select permission, so aTests links to two child tables.
Imports System
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources
Imports System.Windows.Forms
Imports NetAdvantage.SmartParts
Imports System.Drawing

Namespace WorkItems

    Public Class aTestsSelectionListWorkItem
        Inherits SelectionListWorkItemBase

#Region "Constructors"

        Public Sub New()
            ' The default path always adds the CRUD commands, because it passes True.
            MyClass.New(New aTestsWorkWith(), True)
        End Sub

        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
            ' This delegates with Nothing as the unfiltered view.
            MyClass.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal unfilteredView As System.Windows.Forms.Control, ByVal addCrudCommands As Boolean)

            ' The views go to the base before any commands are registered.
            MyBase.New(filteredView, unfilteredView)

#Region "Add CRUD UICommands"
            ' When False, neither the CRUD nor the relationship commands are added.
            If addCrudCommands Then
                ' The two entries under Site + ".Relationships" use literal captions and
                ' permissions on aJobTests and aSpoolTests. Hiding one link therefore means
                ' removing its entry, or withholding that table's Select right. The rest mirrors
                ' the other selection lists with aTests permissions.
                UICommandDefinitionContainer.Add(New UICommandDefinition() { _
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
            End If
#End Region

        End Sub

#End Region

    End Class

End Namespace

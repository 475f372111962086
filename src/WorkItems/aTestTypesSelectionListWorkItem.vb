' Builds a selection-list work item for aTestTypes records following the same constructor chain as
' the other selection lists. The parameterless form creates an aTestTypesWorkWith view and
' requests the commands. The two-argument form supplies Nothing as the unfiltered view. The
' three-argument form passes both views to the base and, if asked, adds the command batch. That
' batch also holds a related-table entry that links to aTests and is gated by the aTests.Select
' permission.
Imports System
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources
Imports System.Windows.Forms
Imports NetAdvantage.SmartParts
Imports System.Drawing

Namespace WorkItems

    Public Class aTestTypesSelectionListWorkItem
        Inherits SelectionListWorkItemBase

#Region "Constructors"

        Public Sub New()
            ' True makes this default path always add the command batch.
            MyClass.New(New aTestTypesWorkWith(), True)
        End Sub

        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
            ' Only the filtered view is given, and Nothing fills the unfiltered slot.
            MyClass.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal unfilteredView As System.Windows.Forms.Control, ByVal addCrudCommands As Boolean)

            MyBase.New(filteredView, unfilteredView)

#Region "Add CRUD UICommands"
            ' Skipped when False, leaving the command container as the base class left it.
            If addCrudCommands Then
                ' The "aTests" entry uses the literal "aTests" instead of a resource for its
                ' caption and sits under Site + ".Relationships". Its permission is on aTests and
                ' not aTestTypes, so a user may see aTestTypes rows without reaching the related
                ' aTests. Every other entry mirrors the aSpoolTests list with aTestTypes
                ' permissions.
                UICommandDefinitionContainer.Add(New UICommandDefinition() { _
                  New UICommandDefinition("View", Resources.toolDisplay, Site + ".Tasks", DeklaritCommands.View, Nothing, "aTestTypes.Select;!aTestTypes.Update"), _
                  New UICommandDefinition("Insert", Resources.toolInsert, Site + ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aTestTypes.Insert"), _
                  New UICommandDefinition("Update", Resources.toolUpdate, Site + ".Tasks", DeklaritCommands.Update, Nothing, "aTestTypes.Update"), _
                  New UICommandDefinition("Delete", Resources.toolDelete, Site + ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aTestTypes.Delete"), _
                  New UICommandDefinition("Copy", Resources.toolCopy, Site + ".Tasks", DeklaritCommands.Copy, Nothing, "aTestTypes.Insert"), _
                  New UICommandDefinition("Refresh", Resources.toolRefresh, Site + ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aTestTypes.Select"), _
                  New UICommandDefinition("FillAll", Resources.toolLoadAll, Site + ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aTestTypes.Select"), _
                  New UICommandDefinition("Print", Resources.toolPrint, Site + ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aTestTypes.Select"), _
                  New UICommandDefinition("Export", Resources.toolExport, Site, False, True), _
                  New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site + ".Export", DeklaritCommands.ExportToExcel, Nothing, "aTestTypes.Select"), _
                  New UICommandDefinition("aTests", "aTests", Site + ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aTests.Select"), _
                  New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True) _
                })
            End If
#End Region

        End Sub

#End Region

    End Class

End Namespace

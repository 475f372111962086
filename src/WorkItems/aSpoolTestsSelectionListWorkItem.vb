' Builds a selection-list work item for aSpoolTests records and can register the standard record
' commands for it. The parameterless constructor creates an aSpoolTestsWorkWith control as the
' filtered view and asks for the commands. The two-argument form passes Nothing as the unfiltered
' view. Both lead into the three-argument constructor, which gives the views to the base class
' and, only when asked, adds one batch of command definitions whose permission strings each name
' an aSpoolTests operation.
Imports System
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources
Imports System.Windows.Forms
Imports NetAdvantage.SmartParts
Imports System.Drawing

Namespace WorkItems

    Public Class aSpoolTestsSelectionListWorkItem
        Inherits SelectionListWorkItemBase

#Region "Constructors"

        Public Sub New()
            ' The new aSpoolTestsWorkWith becomes the filtered view, and True means the CRUD
            ' commands are always added on this path.
            MyClass.New(New aSpoolTestsWorkWith(), True)
        End Sub

        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
            ' With no unfiltered view, the base receives Nothing for it.
            MyClass.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal unfilteredView As System.Windows.Forms.Control, ByVal addCrudCommands As Boolean)

            MyBase.New(filteredView, unfilteredView)

#Region "Add CRUD UICommands"
            ' When False, no commands are added here, so the list has only what the base class
            ' sets up.
            If addCrudCommands Then
                ' Entries with Site + ".Tasks" as parent form the Tasks group, and ExportExcel
                ' sits under Site + ".Export". Export and Relationships take two booleans and no
                ' command. Shortcuts are Insert, Delete, F5, F6 and Ctrl+P, where Keys.P Or
                ' Keys.Control combines the key flags. View's permission joins Select with a
                ' "!"-prefixed Update, while Copy reuses the Insert permission. This set has no
                ' related-table entries.
                UICommandDefinitionContainer.Add(New UICommandDefinition() { _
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
            End If
#End Region

        End Sub

#End Region

    End Class

End Namespace

' Builds a selection list over aSpools records that can also carry record, export and
' related-table commands. Construction funnels into the three-argument constructor. The
' parameterless one creates a new aSpoolsWorkWith with commands enabled, and the two-argument one
' leaves the unfiltered view as Nothing. The last one calls the base with both views before
' deciding on commands. Beyond the usual record commands, the optional block links the related
' tables aSpoolTests and aWelds under the Relationships group.
Imports System.Windows.Forms

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
    Public Class aSpoolsSelectionListWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase
        '#Region "Constructor and initializing"

        ''' <summary>
        ''' Class constructor
        ''' </summary>
        Public Sub New()
            ' The work-with control serves as the filtered view.
            MyClass.New(New NetAdvantage.SmartParts.aSpoolsWorkWith, True)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            ' Callers of this overload never supply an unfiltered view.
            MyClass.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)
            ' When False, this class adds no commands.
            If addCrudCommands Then
                ' The two related-table entries use plain string captions instead of resources and
                ' use the RelatedTable command. They are gated by the related table's own Select
                ' permission rather than an aSpools one. No Tasks group entry is defined here,
                ' only children under Site & ".Tasks".
                UICommandDefinitionContainer.Add(New UICommandDefinition() {
                    New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aSpools.Select;!aSpools.Update"),
                    New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aSpools.Insert"),
                    New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aSpools.Update"),
                    New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aSpools.Delete"),
                    New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aSpools.Insert"),
                    New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aSpools.Select"),
                    New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aSpools.Select"),
                    New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aSpools.Select"),
                    New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True, DeklaritMode.none),
                    New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aSpools.Select"),
                    New UICommandDefinition("aSpoolTests", "aSpoolTests", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aSpoolTests.Select"),
                    New UICommandDefinition("aWelds", "aWelds", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aWelds.Select"),
                    New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True, DeklaritMode.none)
                })
            End If
        End Sub

        '#End Region
    End Class

End Namespace

' Builds the selection-list work item for aPartCategories records, with the same constructor chain
' as the other selection lists. The parameterless form supplies a new aPartCategoriesWorkWith as
' the filtered view. The two-argument form passes Nothing as the unfiltered view. The
' three-argument form calls the base constructor and then adds command definitions only when
' asked.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems
    Public Class aPartCategoriesSelectionListWorkItem
        Inherits SelectionListWorkItemBase

        Public Sub New()
            Me.New(New NetAdvantage.SmartParts.aPartCategoriesWorkWith())
        End Sub

        ''' <summary>
        ''' Omitting the flag means True, so the CRUD commands are added.
        ''' </summary>
        Public Sub New(ByVal filteredView As Control, Optional ByVal addCRUDCommands As Boolean = True)
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)
            ' With False this class adds nothing to the command container.
            If addCrudCommands Then
                ' The paths are built from Site after the base constructor has run. Record tasks
                ' go under Site & ".Tasks", ExportExcel under Site & ".Export", and Export and
                ' Relationships directly at Site. The aParts entry is the only one naming another
                ' record: it sits under Site & ".Relationships", uses
                ' DeklaritCommands.RelatedTable and needs the "aParts.Select" permission. Copy
                ' reuses the Insert permission, and View's string holds Select plus a '!'-prefixed
                ' Update entry. Ctrl+P comes from Keys.P Or Keys.Control.
                UICommandDefinitionContainer.Add(New UICommandDefinition() { _
                            New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aPartCategories.Select;!aPartCategories.Update"), _
                            New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, New Keys?(Keys.Insert), "aPartCategories.Insert"), _
                                        New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aPartCategories.Update"), _
                     New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, New Keys?(Keys.Delete), "aPartCategories.Delete"), _
             New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aPartCategories.Insert"), _
            New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, New Keys?(Keys.F5), "aPartCategories.Select"), _
                                    New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, New Keys?(Keys.F6), "aPartCategories.Select"), _
                                 New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, New Keys?(Keys.P Or Keys.Control), "aPartCategories.Select"), _
                                 New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None), _
                                        New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aPartCategories.Select"), _
                                   New UICommandDefinition("aParts", "aParts", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aParts.Select"), _
                                   New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None)})
            End If
        End Sub
    End Class
End Namespace

' Builds the selection-list work item for construction codes and can attach the task, export and
' relationship commands that its list offers. The three constructors chain into the last one. The
' parameterless one supplies a new aConstructionCodesWorkWith smart part and turns commands on.
' The two-argument one passes Nothing for the unfiltered view. Only the last one calls the base
' constructor and adds the commands.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems
Public Class aConstructionCodesSelectionListWorkItem
    Inherits SelectionListWorkItemBase

#Region " Constructors "

    ''' <summary>
    ''' By default the filtered view is a freshly created work-with control, and the full command
    ''' set is requested.
    ''' </summary>
    Public Sub New()
        Me.New(New NetAdvantage.SmartParts.aConstructionCodesWorkWith, True)
    End Sub

    Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
        Me.New(filteredView, Nothing, addCRUDCommands)
    End Sub

    ''' <summary>
    ''' Commands are built only when addCrudCommands is True; with False the work item holds only
    ''' what SelectionListWorkItemBase sets up.
    ''' </summary>
    Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
        MyBase.New(filteredView, unfilteredView)
        If addCrudCommands Then
            ' Each entry's parent path is Me.Site plus a suffix such as .Tasks, .Export or
            ' .Relationships, and its last argument is the permission string that gates it. Copy
            ' needs Insert rights. Refresh, FillAll, Print and ExportExcel need Select. View alone
            ' names two permissions: Select and a '!'-prefixed Update. Keys.P Or Keys.Control
            ' merges the modifier flag into the key code to give Ctrl+P. Export and Relationships
            ' use the shorter overload with two Booleans and sit directly under Me.Site.
            Me.UICommandDefinitionContainer.Add(New UICommandDefinition() _
                                           {New UICommandDefinition("View", Resources.toolDisplay, Me.Site & ".Tasks", Resources.toolView, Nothing, "aConstructionCodes.Select;!aConstructionCodes.Update"), _
                                            New UICommandDefinition("Insert", Resources.toolInsert, Me.Site & ".Tasks", Resources.toolNew, System.Windows.Forms.Keys.Insert, "aConstructionCodes.Insert"), _
                                            New UICommandDefinition("Update", Resources.toolUpdate, Me.Site & ".Tasks", Resources.toolEdit, Nothing, "aConstructionCodes.Update"), _
                                            New UICommandDefinition("Delete", Resources.toolDelete, Me.Site & ".Tasks", Resources.toolDelete, System.Windows.Forms.Keys.Delete, "aConstructionCodes.Delete"), _
                                            New UICommandDefinition("Copy", Resources.toolCopy, Me.Site & ".Tasks", Resources.toolCopy, Nothing, "aConstructionCodes.Insert"), _
                                            New UICommandDefinition("Refresh", Resources.toolRefresh, Me.Site & ".Tasks", Resources.toolRefresh, System.Windows.Forms.Keys.F5, "aConstructionCodes.Select"), _
                                            New UICommandDefinition("FillAll", Resources.toolLoadAll, Me.Site & ".Tasks", Resources.toolLoadAll, System.Windows.Forms.Keys.F6, "aConstructionCodes.Select"), _
                                            New UICommandDefinition("Print", Resources.toolPrint, Me.Site & ".Tasks", Resources.toolPrint, System.Windows.Forms.Keys.P Or System.Windows.Forms.Keys.Control, "aConstructionCodes.Select"), _
                                            New UICommandDefinition("Export", Resources.toolExport, Me.Site, False, True), _
                                            New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Me.Site & ".Export", Resources.toolExcel, Nothing, "aConstructionCodes.Select"), _
                                            New UICommandDefinition("aJobs", "aJobs", Me.Site & ".Relationships", Resources.toolRelations, Nothing, "aJobs.Select"), _
                                            New UICommandDefinition("Relationships", Resources.toolRelations, Me.Site, False, True)
                                            })
        End If
    End Sub

#End Region

End Class
End Namespace

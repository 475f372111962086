' Sets up a selection list over aParts records. The three constructors chain into one another. The
' parameterless one builds an aPartsWorkWith control as the filtered view and requests CRUD
' commands. The two-argument one supplies Nothing for the unfiltered view. The three-argument one
' gives both views to the base and, only when asked, registers the command set. Unlike the
' work-with work items, this class adds no "Tasks" group entry of its own, although its commands
' use Site & ".Tasks" as their parent path.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources


Namespace WorkItems
#Region "aPartsSelectionListWorkItem"
Public Class aPartsSelectionListWorkItem
    Inherits SelectionListWorkItemBase

    Public Sub New()
        ' A new aPartsWorkWith control is created for each instance, so two selection lists built
        ' this way never share a view.
        Me.New(New NetAdvantage.SmartParts.aPartsWorkWith, True)
    End Sub

    Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
        ' No separate unfiltered view is supplied here; the base receives Nothing for it.
        Me.New(filteredView, Nothing, addCRUDCommands)
    End Sub

    Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal unfilteredView As System.Windows.Forms.Control, ByVal addCrudCommands As Boolean)
        MyBase.New(filteredView, unfilteredView)

        ' When the flag is False, this class adds no commands to the container, and the list gets
        ' only what the base provides.
        If addCrudCommands Then

            ' Every command listed in aPartsWorkWithWorkItem, apart from its "Tasks" entry,
            ' appears here with the same paths, shortcuts and permissions. That includes the four
            ' relationship links, each gated by the related table's own Select permission.
            UICommandDefinitionContainer.Add(New UICommandDefinition() { _
                New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aParts.Select;!aParts.Update"), _
                New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aParts.Insert"), _
                New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aParts.Update"), _
                New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aParts.Delete"), _
                New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aParts.Insert"), _
                New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aParts.Select"), _
                New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aParts.Select"), _
                New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aParts.Select"), _
                New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None), _
                New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aParts.Select"), _
                New UICommandDefinition("aInventory", "aInventory", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aInventory.Select"), _
                New UICommandDefinition("aJobParts", "aJobParts", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aJobParts.Select"), _
                New UICommandDefinition("aOrderParts", "aOrderParts", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aOrderParts.Select"), _
                New UICommandDefinition("aQuoteMaterials", "aQuoteMaterials", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aQuoteMaterials.Select"), _
                New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None) _
            })

        End If

    End Sub

End Class
#End Region
End Namespace

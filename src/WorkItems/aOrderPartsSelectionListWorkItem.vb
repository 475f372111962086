' Builds a selection list over aOrderParts records and can attach a set of task commands to it.
' The parameterless constructor creates a new aOrderPartsWorkWith control as the filtered view
' with commands enabled. The two-argument constructor forwards Nothing as the unfiltered view. The
' three-argument constructor gives both views to the base class first, and only then registers
' commands against the base's Site and UICommandDefinitionContainer.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.Constants
Imports NetAdvantage.SmartParts
Imports Deklarit.Resources

Namespace WorkItems
    Public Class aOrderPartsSelectionListWorkItem
        Inherits SelectionListWorkItemBase
        Public Sub New()
            Me.New(New aOrderPartsWorkWith, True)
        End Sub
        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub
        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal unfilteredView As System.Windows.Forms.Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)
            ' Passing False leaves the list with only the base class setup, and none of the
            ' entries below are added.
            If addCrudCommands Then
                With UICommandDefinitionContainer
                    ' Entries hold a name, a caption resource, a parent path derived from Site, a
                    ' command, an optional shortcut (Nothing for none) and a key string for an
                    ' aOrderParts operation. Copy shares the Insert key, and Refresh, FillAll,
                    ' Print and ExportExcel share Select. Export sits directly under Site and
                    ' serves as the parent path Site & ".Export" for ExportExcel.
                    .Add(New UICommandDefinition() { _
                        New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aOrderParts.Select;!aOrderParts.Update"), _
                        New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aOrderParts.Insert"), _
                        New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aOrderParts.Update"), _
                        New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aOrderParts.Delete"), _
                        New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aOrderParts.Insert"), _
                        New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aOrderParts.Select"), _
                        New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aOrderParts.Select"), _
                        New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "aOrderParts.Select"), _
                        New UICommandDefinition("Export", Resources.toolExport, Site, False, True), _
                        New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aOrderParts.Select"), _
                        New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True) _
                    })
                End With
            End If
        End Sub
    End Class
End Namespace

' Builds the selection list for aOrders using the same constructor chain as the other selection
' lists. The parameterless constructor creates an aOrdersWorkWith control as the filtered view
' with commands on, the two-argument one passes Nothing for the unfiltered view, and the
' three-argument one forwards both views to the base. Besides the usual task and export commands,
' it registers one navigation command per related table: aOrderJobs, aOrderParts, aOrderSuppliers
' and aReceivedOrder.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.Constants
Imports NetAdvantage.SmartParts
Imports Deklarit.Resources

Namespace WorkItems
    Public Class aOrdersSelectionListWorkItem
        Inherits SelectionListWorkItemBase
        Public Sub New()
            Me.New(New aOrdersWorkWith, True)
        End Sub
        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub
        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal unfilteredView As System.Windows.Forms.Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)
            ' Passing False skips every command below, including the related-table links.
            If addCrudCommands Then
                With UICommandDefinitionContainer
                    ' The four DeklaritCommands.RelatedTable entries sit under Site &
                    ' ".Relationships" and use the table name itself as their caption instead of a
                    ' resource. Each is gated by the related table's own Select key rather than an
                    ' aOrders key; for example, the aOrderJobs link uses "aOrderJobs.Select". The
                    ' Relationships parent entry comes last in the array, after its children,
                    ' while Export precedes ExportExcel.
                    .Add(New UICommandDefinition() { _
                        New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aOrders.Select;!aOrders.Update"), _
                        New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aOrders.Insert"), _
                        New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aOrders.Update"), _
                        New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aOrders.Delete"), _
                        New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aOrders.Insert"), _
                        New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aOrders.Select"), _
                        New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aOrders.Select"), _
                        New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "aOrders.Select"), _
                        New UICommandDefinition("Export", Resources.toolExport, Site, False, True), _
                        New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aOrders.Select"), _
                        New UICommandDefinition("aOrderJobs", "aOrderJobs", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aOrderJobs.Select"), _
                        New UICommandDefinition("aOrderParts", "aOrderParts", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aOrderParts.Select"), _
                        New UICommandDefinition("aOrderSuppliers", "aOrderSuppliers", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aOrderSuppliers.Select"), _
                        New UICommandDefinition("aReceivedOrder", "aReceivedOrder", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aReceivedOrder.Select"), _
                        New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True) _
                    })
                End With
            End If
        End Sub
    End Class
End Namespace

' Builds the selection-list work item for aOrderSuppliers records and, by default, fills its
' command container with the standard record tasks. The three constructors chain into one another.
' The parameterless one supplies a new aOrderSuppliersWorkWith control as the filtered view. The
' two-argument one passes Nothing as the unfiltered view. The three-argument one calls the base
' constructor and adds the command definitions only when its flag is True.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems
    Public Class aOrderSuppliersSelectionListWorkItem
        Inherits SelectionListWorkItemBase

        Public Sub New()
            Me.New(New NetAdvantage.SmartParts.aOrderSuppliersWorkWith())
        End Sub

        ''' <summary>
        ''' addCRUDCommands defaults to True, so a caller that passes only a control still gets the
        ''' full command set.
        ''' </summary>
        Public Sub New(ByVal filteredView As Control, Optional ByVal addCRUDCommands As Boolean = True)
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)
            ' With False this class adds no commands at all, and the work item keeps only what the
            ' base constructor or the caller provides.
            If addCrudCommands Then
                ' Site is read after MyBase.New, and each definition's third argument is a dotted
                ' parent path built from it. Most entries sit under Site & ".Tasks". ExportExcel
                ' sits under Site & ".Export", the path of the Export entry. Export and
                ' Relationships sit directly at Site. Shortcuts are nullable Keys, where Nothing
                ' means none, and Keys.P Or Keys.Control combines to Ctrl+P. The last string is
                ' the permission name. Copy reuses the Insert permission, and View's string holds
                ' Select plus a second, '!'-prefixed Update entry.
                UICommandDefinitionContainer.Add(New UICommandDefinition() { _
                            New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aOrderSuppliers.Select;!aOrderSuppliers.Update"), _
                            New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, New Keys?(Keys.Insert), "aOrderSuppliers.Insert"), _
                                        New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aOrderSuppliers.Update"), _
                     New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, New Keys?(Keys.Delete), "aOrderSuppliers.Delete"), _
             New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aOrderSuppliers.Insert"), _
            New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, New Keys?(Keys.F5), "aOrderSuppliers.Select"), _
                                    New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, New Keys?(Keys.F6), "aOrderSuppliers.Select"), _
                                 New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, New Keys?(Keys.P Or Keys.Control), "aOrderSuppliers.Select"), _
                                 New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None), _
                                        New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aOrderSuppliers.Select"), _
                                   New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None)})
            End If
        End Sub
    End Class
End Namespace

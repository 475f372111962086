' Provides the selection-list work item for aWeldTypes, built like the other selection lists:
' three chained constructors end in one that passes the views to the base and, when asked,
' registers the record commands. Its command set also links to the related aWelds table, which the
' aWeldTests list does not.
Namespace WorkItems
Public Class aWeldTypesSelectionListWorkItem
    Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase

#Region "Constructors"

    Public Sub New()
        ' Uses a new aWeldTypesWorkWith control as the filtered view and always adds the commands.
        Me.New(New NetAdvantage.SmartParts.aWeldTypesWorkWith(), True)
    End Sub

    Public Sub New(ByVal filteredView As System.Windows.Forms.Control, _
                   ByVal addCRUDCommands As Boolean)
        ' The unfiltered view is left as Nothing on this path.
        Me.New(filteredView, Nothing, addCRUDCommands)
    End Sub

    Public Sub New(ByVal filteredView As System.Windows.Forms.Control, _
                   ByVal unfilteredView As System.Windows.Forms.Control, _
                   ByVal addCrudCommands As Boolean)
        ' The views are handed to the base first, as Visual Basic requires, before any command is
        ' built from Site.
        MyBase.New(filteredView, unfilteredView)
        ' When the flag is False, none of the definitions below is added.
        If addCrudCommands Then
            ' Each record command ends with a string naming an aWeldTypes operation, for example
            ' Select with !Update for View and Insert for Copy. These commands sit under Site plus
            ' ".Tasks", except ExportExcel, which sits under Site plus ".Export". The aWelds entry
            ' differs: it uses DeklaritCommands.RelatedTable, is placed under Site plus
            ' ".Relationships" beside the Relationships entry on Site, and depends on
            ' aWelds.Select rather than on an aWeldTypes operation.
            UICommandDefinitionContainer.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition() { _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.View, _
                            Nothing, "aWeldTypes.Select;!aWeldTypes.Update"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.Insert, _
                            System.Windows.Forms.Keys.Insert, "aWeldTypes.Insert"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.Update, _
                            Nothing, "aWeldTypes.Update"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.Delete, _
                            Keys.Delete, "aWeldTypes.Delete"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.Copy, _
                            Nothing, "aWeldTypes.Insert"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.ReLoad, _
                            System.Windows.Forms.Keys.F5, "aWeldTypes.Select"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.FillAll, _
                            System.Windows.Forms.Keys.F6, "aWeldTypes.Select"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.Print, _
                            Keys.Control Or Keys.P, "aWeldTypes.Select"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True, Deklarit.Practices.CompositeUI.DeklaritMode.None), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.ExportToExcel, _
                            Nothing, "aWeldTypes.Select"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("aWelds", "aWelds", Site & ".Relationships", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.RelatedTable, _
                            Nothing, "aWelds.Select"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True, Deklarit.Practices.CompositeUI.DeklaritMode.None)})
        End If
    End Sub

#End Region

End Class
End Namespace

' Provides the selection-list work item for aWeldTests. It hands a filtered view and an optional
' unfiltered view to its base, and it can fill its command container with the standard record
' commands. The three constructors chain from fewest to most arguments, so every path ends in the
' last one, where the addCrudCommands flag alone decides whether any command is registered.
Namespace WorkItems
Public Class aWeldTestsSelectionListWorkItem
    Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase

#Region "Constructors"

    Public Sub New()
        ' The default path builds a fresh aWeldTestsWorkWith control as the filtered view and
        ' always requests the record commands.
        Me.New(New NetAdvantage.SmartParts.aWeldTestsWorkWith(), True)
    End Sub

    Public Sub New(ByVal filteredView As System.Windows.Forms.Control, _
                   ByVal addCRUDCommands As Boolean)
        ' Passes Nothing as the unfiltered view, so this overload never supplies one.
        Me.New(filteredView, Nothing, addCRUDCommands)
    End Sub

    Public Sub New(ByVal filteredView As System.Windows.Forms.Control, _
                   ByVal unfilteredView As System.Windows.Forms.Control, _
                   ByVal addCrudCommands As Boolean)
        ' MyBase.New must be the first statement of a Visual Basic constructor, so the views reach
        ' the base before any command definition is built.
        MyBase.New(filteredView, unfilteredView)
        ' With False nothing is added here, which lets a caller supply its own views without the
        ' record commands.
        If addCrudCommands Then
            ' Registers eleven definitions in one call, and most of them sit under Site plus
            ' ".Tasks" and end with a string tied to an aWeldTests operation. View combines Select
            ' with !Update, Copy reuses the Insert string, and Refresh, FillAll, Print and
            ' ExportExcel use Select. The shortcuts are Insert, Delete, F5, F6 and Ctrl+P, the
            ' last formed by Or-ing the Control modifier flag with the P key.
            UICommandDefinitionContainer.Add(New Deklarit.Practices.CompositeUI.UICommandDefinition() { _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.View, _
                            Nothing, "aWeldTests.Select;!aWeldTests.Update"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.Insert, _
                            System.Windows.Forms.Keys.Insert, "aWeldTests.Insert"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.Update, _
                            Nothing, "aWeldTests.Update"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.Delete, _
                            Keys.Delete, "aWeldTests.Delete"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.Copy, _
                            Nothing, "aWeldTests.Insert"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.ReLoad, _
                            System.Windows.Forms.Keys.F5, "aWeldTests.Select"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.FillAll, _
                            System.Windows.Forms.Keys.F6, "aWeldTests.Select"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.Print, _
                            Keys.Control Or Keys.P, "aWeldTests.Select"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True, Deklarit.Practices.CompositeUI.DeklaritMode.None), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", _
                            Deklarit.Practices.CompositeUI.DeklaritCommands.ExportToExcel, _
                            Nothing, "aWeldTests.Select"), _
            New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True, Deklarit.Practices.CompositeUI.DeklaritMode.None)})
        End If
    End Sub

#End Region

End Class
End Namespace

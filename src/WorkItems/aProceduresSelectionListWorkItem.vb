' Builds a selection-list work item for aProcedures records around a view control and, when asked,
' fills its command container. The constructors chain into the three-argument one, which is the
' only one that calls the base constructor and adds commands. Each command's path is built from
' Site, which is read right after the base constructor returns.
Imports System.Windows.Forms

Namespace WorkItems
    Public Class aProceduresSelectionListWorkItem : Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase

        Public Sub New()
            ' Uses a new aProceduresWorkWith control as the filtered view and True for
            ' addCRUDCommands, so a parameterless instance always gets the full command list.
            Me.New(New NetAdvantage.SmartParts.aProceduresWorkWith, True)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            ' The base constructor receives Nothing as the unfiltered view.
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)

            ' When addCrudCommands is False, this class adds none of the entries below.
            If (addCrudCommands = True) Then
                With Me.UICommandDefinitionContainer
                    ' The third argument is each entry's path. Export and Relationships sit at
                    ' Site, while ExportExcel and aEmployeeProcedures sit at Site & ".Export" and
                    ' Site & ".Relationships", matching those names; with Site "S", ExportExcel's
                    ' path is "S.Export". The last string names the permission: Copy needs
                    ' aProcedures.Insert, the read-only actions need aProcedures.Select, and
                    ' aEmployeeProcedures checks that table's Select. Update, Copy and ExportExcel
                    ' omit the key argument and take its default. Keys.P Or Keys.Control gives
                    ' Ctrl+P.
                    .Add(New Deklarit.Practices.CompositeUI.UICommandDefinition() { _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.View, Nothing, "aProcedures.Select;!aProcedures.Update"), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Insert, Keys.Insert, "aProcedures.Insert"), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Update, , "aProcedures.Update"), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Delete, Keys.Delete, "aProcedures.Delete"), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Copy, , "aProcedures.Insert"), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.ReLoad, Keys.F5, "aProcedures.Select"), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.FillAll, Keys.F6, "aProcedures.Select"), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", Deklarit.Practices.CompositeUI.DeklaritCommands.Print, Keys.P Or Keys.Control, "aProcedures.Select"), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Me.Site, False), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", Deklarit.Practices.CompositeUI.DeklaritCommands.ExportToExcel, , "aProcedures.Select"), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition("aEmployeeProcedures", "aEmployeeProcedures", Me.Site & ".Relationships", Deklarit.Practices.CompositeUI.DeklaritCommands.RelatedTable, Nothing, "aEmployeeProcedures.Select"), _
                        New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Me.Site, False)})
                End With
            End If
        End Sub
    End Class
End Namespace

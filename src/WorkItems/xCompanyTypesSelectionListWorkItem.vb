' Builds a selection list over xCompanyTypes records on top of SelectionListWorkItemBase. The
' three constructors chain downward. The parameterless one supplies a fresh xCompanyTypesWorkWith
' smart part and asks for commands. The two-argument one fills in Nothing for the unfiltered view.
' The three-argument one hands both views to the base and optionally registers the command set.
' Callers that pass False for the command flag get a list with none of these commands added here.
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports System.Windows.Forms

Namespace WorkItems
    Public Class xCompanyTypesSelectionListWorkItem
        Inherits SelectionListWorkItemBase
#Region " Constructors "

        Public Sub New()
            ' Every call creates a new smart part instance, so two lists built through this
            ' constructor never share a view control.
            Me.New(New SmartParts.xCompanyTypesWorkWith, True)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            ' Passing Nothing as the unfiltered view means the base receives no separate
            ' unfiltered control.
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)
            Dim noShortcut As Global.System.Nullable(Of Global.System.Windows.Forms.Keys) = Nothing
            ' The array is registered only when the flag is True. It holds the CRUD, refresh,
            ' load-all, print and export entries plus one related-table entry for xCompanies,
            ' which is gated by xCompanies.Select rather than an xCompanyTypes permission. Copy
            ' shares the Insert permission string, and View pairs Select with a "!"-prefixed
            ' Update entry.
            If addCrudCommands Then
                Me.UICommandDefinitionContainer.Add(New UICommandDefinition() { _
                    New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, noShortcut, "xCompanyTypes.Select;!xCompanyTypes.Update"), _
                    New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, Global.System.Windows.Forms.Keys.Insert, "xCompanyTypes.Insert"), _
                    New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, noShortcut, "xCompanyTypes.Update"), _
                    New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, Global.System.Windows.Forms.Keys.Delete, "xCompanyTypes.Delete"), _
                    New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, noShortcut, "xCompanyTypes.Insert"), _
                    New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, Global.System.Windows.Forms.Keys.F5, "xCompanyTypes.Select"), _
                    New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, Global.System.Windows.Forms.Keys.F6, "xCompanyTypes.Select"), _
                    New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, Global.System.Windows.Forms.Keys.Control Or Global.System.Windows.Forms.Keys.P, "xCompanyTypes.Select"), _
                    New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Me.Site, False, True, CType(0, DeklaritMode)), _
                    New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, noShortcut, "xCompanyTypes.Select"), _
                    New UICommandDefinition("xCompanies", "xCompanies", Me.Site & ".Relationships", DeklaritCommands.RelatedTable, noShortcut, "xCompanies.Select"), _
                    New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Me.Site, False, True, CType(0, DeklaritMode))})

            End If
        End Sub
#End Region

    End Class
End Namespace

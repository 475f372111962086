' Builds a selection list over xConfigurations records on top of SelectionListWorkItemBase. The
' constructors chain downward. The parameterless one creates an xConfigurationsWorkWith smart part
' and enables commands. The two-argument one supplies Nothing for the unfiltered view. The
' three-argument one passes both views to the base and registers the command set only when asked.
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports System.Windows.Forms

Namespace WorkItems
    Public Class xConfigurationsSelectionListWorkItem
        Inherits SelectionListWorkItemBase
#Region " Constructors "

        Public Sub New()
            ' Each call creates its own xConfigurationsWorkWith smart part and turns the command
            ' set on.
            Me.New(New SmartParts.xConfigurationsWorkWith, True)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            ' Passes Nothing for the unfiltered view, so the base gets no separate unfiltered
            ' control.
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)
            Dim noShortcut As Global.System.Nullable(Of Global.System.Windows.Forms.Keys) = Nothing
            ' With False, nothing is registered here. With True, the array holds CRUD, refresh,
            ' load-all, print and Excel export entries, each gated by an xConfigurations
            ' permission string. Copy reuses the Insert permission. No entry in the array names
            ' the .Relationships site, so the Relationships group gets no children from this
            ' class.
            If addCrudCommands Then
                Me.UICommandDefinitionContainer.Add(New UICommandDefinition() { _
                    New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, noShortcut, "xConfigurations.Select;!xConfigurations.Update"), _
                    New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, Global.System.Windows.Forms.Keys.Insert, "xConfigurations.Insert"), _
                    New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, noShortcut, "xConfigurations.Update"), _
                    New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, Global.System.Windows.Forms.Keys.Delete, "xConfigurations.Delete"), _
                    New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, noShortcut, "xConfigurations.Insert"), _
                    New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, Global.System.Windows.Forms.Keys.F5, "xConfigurations.Select"), _
                    New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, Global.System.Windows.Forms.Keys.F6, "xConfigurations.Select"), _
                    New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, Global.System.Windows.Forms.Keys.Control Or Global.System.Windows.Forms.Keys.P, "xConfigurations.Select"), _
                    New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Me.Site, False, True, CType(0, DeklaritMode)), _
                    New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, noShortcut, "xConfigurations.Select"), _
                    New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Me.Site, False, True, CType(0, DeklaritMode))})

            End If
        End Sub
#End Region

    End Class
End Namespace

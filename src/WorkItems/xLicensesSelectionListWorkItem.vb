' Provides the selection-list work item for xLicenses records. Callers supply a filtered view, an
' optional unfiltered view and a flag that controls command registration. The two lighter
' constructors delegate to the three-argument form, which passes both views to
' SelectionListWorkItemBase before building commands from Site.
Imports System.Windows.Forms

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.SmartParts
Imports Deklarit.Resources

Namespace WorkItems
	''' <summary>UseCase to be used in Hosts with traditional User Interface</summary>
	Public Class xLicensesSelectionListWorkItem
		Inherits SelectionListWorkItemBase

		Public Sub New()
            ' Without arguments, a new xLicensesWorkWith control becomes the filtered view, with
            ' commands enabled.
            Me.New(New xLicensesWorkWith, True)
		End Sub

        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            ' The unfiltered view is Nothing here; the commands flag is forwarded unchanged.
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)

            ' With False, nothing is added to the container by this class.
            If addCrudCommands Then
                ' Permission strings all start with "xLicenses.". Copy needs Insert, because it
                ' produces a new record. View combines Select with a '!'-prefixed Update entry, so
                ' its string differs from Update's own. Shortcuts: Insert and Delete keys for
                ' those commands, F5 to refresh, F6 to fill all, and Ctrl+P to print. Export and
                ' Relationships hang off Site itself, and ExportExcel's parent path is Site &
                ' ".Export".
                UICommandDefinitionContainer.Add( _
                    CType(New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Keys.None, "xLicenses.Select;!xLicenses.Update"), UICommandDefinition), _
                    CType(New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xLicenses.Insert"), UICommandDefinition), _
                    CType(New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Keys.None, "xLicenses.Update"), UICommandDefinition), _
                    CType(New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xLicenses.Delete"), UICommandDefinition), _
                    CType(New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Keys.None, "xLicenses.Insert"), UICommandDefinition), _
                    CType(New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "xLicenses.Select"), UICommandDefinition), _
                    CType(New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xLicenses.Select"), UICommandDefinition), _
                    CType(New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "xLicenses.Select"), UICommandDefinition), _
                    CType(New UICommandDefinition("Export", Resources.toolExport, Site, False, True), UICommandDefinition), _
                    CType(New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Keys.None, "xLicenses.Select"), UICommandDefinition), _
                    CType(New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True), UICommandDefinition) _
                )
            End If
        End Sub
	End Class
End Namespace

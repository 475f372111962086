' Defines the selection-list work item for client supplies. It wraps a filtered view and an
' optional unfiltered view and, when asked, registers task and export commands. The constructors
' chain so that New() creates a new aClientSupplyWorkWith control and reaches MyBase.New(view,
' Nothing) with commands enabled. No related-table commands are defined, and the Relationships
' group is registered with no children under it.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Infragistics.Win.UltraWinGrid

Namespace WorkItems
Public Class aClientSupplySelectionListWorkItem
Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase

#Region "Constructors"
	
	Public Sub New()
		' Each default-constructed list gets a new aClientSupplyWorkWith control and the full
		' command set.
		Me.New(New NetAdvantage.SmartParts.aClientSupplyWorkWith(), True)
	End Sub
	Public Sub New(ByVal filteredView As System.Windows.Forms.Control, _
				   ByVal addCRUDCommands As Boolean)
		' Passes Nothing as the unfiltered view when only one control is given.
		Me.New(filteredView, Nothing, addCRUDCommands)
	End Sub
	Public Sub New(ByVal filteredView As System.Windows.Forms.Control, _
				   ByVal unfilteredView As System.Windows.Forms.Control, _
				   ByVal addCrudCommands As Boolean)
		MyBase.New(filteredView, unfilteredView)
		' With False, only the base setup remains. Otherwise, Copy reuses the Insert permission,
		' and View combines Select with a negated Update entry.
		If addCrudCommands Then
			Me.UICommandDefinitionContainer.Add(New UICommandDefinition() { _
				New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, Nothing, "aClientSupply.Select;!aClientSupply.Update"), _
				New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aClientSupply.Insert"), _
				New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, Nothing, "aClientSupply.Update"), _
				New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aClientSupply.Delete"), _
				New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aClientSupply.Insert"), _
				New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aClientSupply.Select"), _
				New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aClientSupply.Select"), _
				New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "aClientSupply.Select"), _
				New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Me.Site, False, True, DeklaritMode.None), _
				New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aClientSupply.Select"), _
				New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Me.Site, False, True, DeklaritMode.None) _
			})
		End If
	End Sub

#End Region

End Class

End Namespace

' Defines the selection-list work item for charge types. It wraps a filtered view control, and
' optionally an unfiltered one, and can register a fixed set of task, export and relationship
' commands. The three constructors chain down to one that calls the base constructor and then adds
' the command array only when asked. New() builds a fresh aChargeTypeWorkWith control, so it
' reaches MyBase.New(view, Nothing) with addCrudCommands True.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Infragistics.Win.UltraWinGrid

Namespace WorkItems
Public Class aChargeTypeSelectionListWorkItem
Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase

#Region "Constructors"
	
	Public Sub New()
		' Each default-constructed list gets a new aChargeTypeWorkWith control and True, so it
		' always receives the full command set.
		Me.New(New NetAdvantage.SmartParts.aChargeTypeWorkWith(), True)
	End Sub
	Public Sub New(ByVal filteredView As System.Windows.Forms.Control, _
				   ByVal addCRUDCommands As Boolean)
		' Passes Nothing as the unfiltered view when the caller supplies only one control.
		Me.New(filteredView, Nothing, addCRUDCommands)
	End Sub
	Public Sub New(ByVal filteredView As System.Windows.Forms.Control, _
				   ByVal unfilteredView As System.Windows.Forms.Control, _
				   ByVal addCrudCommands As Boolean)
		MyBase.New(filteredView, unfilteredView)
		' With False, the work item keeps only what the base constructor sets up, and none of the
		' commands below exist.
		If addCrudCommands Then
			' Each parent path is built from Me.Site as it stands after MyBase.New. Copy is gated
			' by the Insert permission. View pairs Select with a negated Update entry, separated
			' by a semicolon. Keys.Control Or Keys.P combines two flags into the single Ctrl+P
			' shortcut. ExportExcel and the six related-table entries use Me.Site plus ".Export"
			' or ".Relationships" as their parent, which matches the Export and Relationships
			' groups registered under Me.Site.
			Me.UICommandDefinitionContainer.Add(New UICommandDefinition() { _
				New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, Nothing, "aChargeType.Select;!aChargeType.Update"), _
				New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aChargeType.Insert"), _
				New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, Nothing, "aChargeType.Update"), _
				New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aChargeType.Delete"), _
				New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aChargeType.Insert"), _
				New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aChargeType.Select"), _
				New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aChargeType.Select"), _
				New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "aChargeType.Select"), _
				New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Me.Site, False, True, DeklaritMode.None), _
				New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aChargeType.Select"), _
				New UICommandDefinition("aHydroHours", "aHydroHours", Me.Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aHydroHours.Select"), _
				New UICommandDefinition("aHydroSummary", "aHydroSummary", Me.Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aHydroSummary.Select"), _
				New UICommandDefinition("aVariations", "aVariations", Me.Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aVariations.Select"), _
				New UICommandDefinition("aVariationsSummary", "aVariationsSummary", Me.Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aVariationsSummary.Select"), _
				New UICommandDefinition("aWorkHours", "aWorkHours", Me.Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aWorkHours.Select"), _
				New UICommandDefinition("aWorkSummary", "aWorkSummary", Me.Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aWorkSummary.Select"), _
				New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Me.Site, False, True, DeklaritMode.None) _
			})
		End If
	End Sub

#End Region

End Class

End Namespace

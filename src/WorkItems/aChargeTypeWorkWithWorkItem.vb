' Builds the work-with work item for charge types on a base class typed to the aChargeTypeWorkWith
' control, passing "aChargeType" to the base constructor. It then registers a Tasks group along
' with the same task, export and relationship commands as the charge-type selection list. All
' parent paths are derived from Me.Site.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class aChargeTypeWorkWithWorkItem
Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aChargeTypeWorkWith)

#Region " Constructors "

	Public Sub New()
		' Every parent path below is built from Me.Site as it stands after this base call. Unlike
		' the selection list, this item always adds its commands. It also defines the Tasks group
		' itself, using the overload that takes a Boolean, and View, Insert, Update, Delete, Copy,
		' Refresh, FillAll and Print sit under it. Copy shares the Insert permission, and View
		' pairs Select with a negated Update entry.
		MyBase.New("aChargeType")
		'WorkWith Menu
		Me.UICommandDefinitionContainer.Add(New UICommandDefinition() { _
			New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Me.Site, True), _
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
	End Sub

#End Region

End Class

End Namespace

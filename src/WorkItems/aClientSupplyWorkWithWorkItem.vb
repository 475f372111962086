' Builds the client-supply work-with work item on a base typed to the aClientSupplyWorkWith
' control, passing "aClientSupply" to the base constructor. It registers a Tasks group plus the
' same task and export commands that the client-supply selection list uses. All parent paths are
' built from Me.Site.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class aClientSupplyWorkWithWorkItem
Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aClientSupplyWorkWith)

#Region " Constructors "

	Public Sub New()
		' Every parent path below uses Me.Site as it stands after this base call. Tasks is defined
		' here with the overload that takes a Boolean, and Copy shares the Insert permission. The
		' Relationships group is added even though no command here names it as a parent.
		MyBase.New("aClientSupply")
		'WorkWith Menu
		Me.UICommandDefinitionContainer.Add(New UICommandDefinition() { _
			New UICommandDefinition("Tasks", Deklarit.Resources.Resources.Tasks, Me.Site, True), _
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
	End Sub

#End Region

End Class

End Namespace

Option Strict On
Option Explicit On
Option Infer Off

Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources

Namespace WorkItems
	''' <summary>
	''' Work-with list for aHydroSummary records, shown in the aHydroSummaryWorkWith control.
	''' </summary>
	Public Class aHydroSummaryWorkWithWorkItem
		Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aHydroSummaryWorkWith)

#Region "Fields"

#End Region

#Region "Constructor"

#End Region

		Sub New()
			' This name matches the form key and the permission prefix used below, so keep them in
			' step.
			MyBase.New("aHydroSummary")
			' Tasks is declared here as the parent of the entries under Site & ".Tasks", and
			' Export as the parent of ExportExcel. Keys and permissions equal the selection
			' list's.
			MyBase.UICommandDefinitionContainer.Add( _
			New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
				New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", 15, Nothing, "aHydroSummary.Select;!aHydroSummary.Update"), _
				New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", 0, System.Windows.Forms.Keys.Insert, "aHydroSummary.Insert"), _
				New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", 1, Nothing, "aHydroSummary.Update"), _
				New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", 2, System.Windows.Forms.Keys.Delete, "aHydroSummary.Delete"), _
				New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", 12, Nothing, "aHydroSummary.Insert"), _
				New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", 3, System.Windows.Forms.Keys.F5, "aHydroSummary.Select"), _
				New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", 9, System.Windows.Forms.Keys.F6, "aHydroSummary.Select"), _
				New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", 5, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P, "aHydroSummary.Select"), _
				New UICommandDefinition("Export", Resources.toolExport, Site), _
					New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", 8, Nothing, "aHydroSummary.Select"), _
				New UICommandDefinition("Relationships", Resources.toolRelations, Site))


		End Sub


		
	End Class

End Namespace

' Sets up the work-with view for aInventory records by naming the entity to the base class and
' registering its command tree. Unlike the selection list, it first adds a "Tasks" definition at
' Site, flagged True. That path, Site & ".Tasks", is the parent named by the CRUD, Refresh,
' FillAll and Print commands.
Option Strict On
Option Explicit On
Option Infer Off

Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources

Namespace WorkItems
	Public Class aInventoryWorkWithWorkItem
		Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aInventoryWorkWith)

#Region "Fields"

#End Region

#Region "Constructor"

#End Region

		Sub New()
			' Every command below is built from Site, so the definitions come after the base
			' constructor has run.
			MyBase.New("aInventory")
			' Export sits at Site and is the parent of ExportExcel through Site & ".Export".
			' Relationships also sits at Site. The last argument links each command to an
			' aInventory operation name: Copy uses Insert, while Refresh, FillAll, Print and
			' ExportExcel use Select.
			MyBase.UICommandDefinitionContainer.Add( _
			New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
				New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aInventory.Select;!aInventory.Update"), _
				New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, System.Windows.Forms.Keys.Insert, "aInventory.Insert"), _
				New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aInventory.Update"), _
				New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, System.Windows.Forms.Keys.Delete, "aInventory.Delete"), _
				New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aInventory.Insert"), _
				New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, System.Windows.Forms.Keys.F5, "aInventory.Select"), _
				New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, System.Windows.Forms.Keys.F6, "aInventory.Select"), _
				New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P, "aInventory.Select"), _
				New UICommandDefinition("Export", Resources.toolExport, Site), _
					New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aInventory.Select"), _
				New UICommandDefinition("Relationships", Resources.toolRelations, Site))


		End Sub


		
	End Class

End Namespace

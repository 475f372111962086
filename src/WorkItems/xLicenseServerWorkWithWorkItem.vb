' Defines the work-with work item for xLicenseServer. The generic argument fixes the list control
' type, and the constructor passes the entity name to WorkWithWorkItemBase before registering the
' whole command set in a single Add call.
Imports System.Windows.Forms

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.SmartParts
Imports Deklarit.Resources

Namespace WorkItems

	Public Class xLicenseServerWorkWithWorkItem
		Inherits WorkWithWorkItemBase(Of xLicenseServerWorkWith)

		Public Sub New()
			' This must be the first statement. The "xLicenseServer" name matches the prefix used
			' in every permission string below.
			MyBase.New("xLicenseServer")
			With UICommandDefinitionContainer
				' Tasks is registered with the True flag at the front of the same list as the
				' entries whose parent path is Site & ".Tasks". Export and Relationships sit
				' directly under Site, and ExportExcel nests under Site & ".Export". Insert,
				' Delete, F5, F6 and Ctrl+P are the only shortcuts; the other entries pass
				' Keys.None.
				.Add(New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
			            New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Keys.None, "xLicenseServer.Select;!xLicenseServer.Update"), _
				        New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xLicenseServer.Insert"), _
			            New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Keys.None, "xLicenseServer.Update"), _
				        New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xLicenseServer.Delete"), _
						New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Keys.None, "xLicenseServer.Insert"), _
				        New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "xLicenseServer.Select"), _
						New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xLicenseServer.Select"), _
                        New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "xLicenseServer.Select"), _
                        New UICommandDefinition("Export", Resources.toolExport, Site, False, True), _
                        New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Keys.None, "xLicenseServer.Select"), _
						New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True) _
					)
			End With
		End Sub

	End Class
End Namespace

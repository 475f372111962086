' Defines the work-with work item for xLicenses. The generic base receives the list control type
' through its type argument and the entity name through its constructor. After that, one Add call
' registers a Tasks group followed by the view, edit, reload, print and export commands.
Imports System.Windows.Forms

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.SmartParts
Imports Deklarit.Resources

Namespace WorkItems

	Public Class xLicensesWorkWithWorkItem
		Inherits WorkWithWorkItemBase(Of xLicensesWorkWith)

		Public Sub New()
			' The entity name passed here is the same prefix used in the permission strings below.
			MyBase.New("xLicenses")
			With UICommandDefinitionContainer
				' The Tasks entry, created with True, comes first in the argument list; every
				' later entry with Site & ".Tasks" as its parent falls under it. Copy is gated by
				' xLicenses.Insert. Refresh, FillAll, Print and ExportExcel are gated by
				' xLicenses.Select.
				.Add(New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
			            New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Keys.None, "xLicenses.Select;!xLicenses.Update"), _
				        New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xLicenses.Insert"), _
			            New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Keys.None, "xLicenses.Update"), _
				        New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xLicenses.Delete"), _
						New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Keys.None, "xLicenses.Insert"), _
				        New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "xLicenses.Select"), _
						New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xLicenses.Select"), _
                        New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "xLicenses.Select"), _
                        New UICommandDefinition("Export", Resources.toolExport, Site, False, True), _
                        New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Keys.None, "xLicenses.Select"), _
						New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True) _
					)
			End With
		End Sub

	End Class
End Namespace

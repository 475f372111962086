Imports System.Windows.Forms

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.SmartParts
Imports Deklarit.Resources

Namespace WorkItems

	''' <summary>
	''' Browse list for xLicenses records, hosted in an xLicensesWorkWith view.
	''' </summary>
	Public Class xLicensesWorkWithWorkItem
		Inherits WorkWithWorkItemBase(Of xLicensesWorkWith)

		Public Sub New()
			' This name matches the prefix of every permission string below.
			MyBase.New("xLicenses")
			With UICommandDefinitionContainer
				' The Tasks entry sits at Site, and the commands after it go under Site &
				' UIFolderNames.Tasks. The commands, keys and permissions match
				' xLicensesSelectionListWorkItem, so keep the two in step. Copy needs Insert, and
				' View adds "!xLicenses.Update" next to Select.
				.Add(New UICommandDefinition(UICommandNames.UITasks.Name, Resources.Tasks, Site, True), _
			            New UICommandDefinition(FormCommandNames.View.Name, Resources.toolDisplay, Site & UIFolderNames.Tasks, FormCommandNames.View, Keys.None, "xLicenses.Select;!xLicenses.Update"), _
				        New UICommandDefinition(FormCommandNames.Insert.Name, Resources.toolInsert, Site & UIFolderNames.Tasks, FormCommandNames.Insert, Keys.Insert, "xLicenses.Insert"), _
			            New UICommandDefinition(FormCommandNames.Update.Name, Resources.toolUpdate, Site & UIFolderNames.Tasks, FormCommandNames.Update, Keys.None, "xLicenses.Update"), _
				        New UICommandDefinition(FormCommandNames.Delete.Name, Resources.toolDelete, Site & UIFolderNames.Tasks, FormCommandNames.Delete, Keys.Delete, "xLicenses.Delete"), _
						New UICommandDefinition(FormCommandNames.Copy.Name, Resources.toolCopy, Site & UIFolderNames.Tasks, FormCommandNames.Copy, Keys.None, "xLicenses.Insert"), _
				        New UICommandDefinition(FormCommandNames.Refresh.Name, Resources.toolRefresh, Site & UIFolderNames.Tasks, FormCommandNames.Refresh, Keys.F5, "xLicenses.Select"), _
						New UICommandDefinition(FormCommandNames.FillAll.Name, Resources.toolLoadAll, Site & UIFolderNames.Tasks, FormCommandNames.FillAll, Keys.F6, "xLicenses.Select"), _
                        New UICommandDefinition(FormCommandNames.Print.Name, Resources.toolPrint, Site & UIFolderNames.Tasks, FormCommandNames.Print, Keys.Control Or Keys.P, "xLicenses.Select"), _
                        New UICommandDefinition(FormCommandNames.Export.Name, Resources.toolExport, Site, False, True), _
                        New UICommandDefinition(FormCommandNames.ExportExcel.Name, Resources.toolExportExcel, Site & UIFolderNames.Export, FormCommandNames.ExportExcel, Keys.None, "xLicenses.Select"), _
						New UICommandDefinition(FormCommandNames.Relationships.Name, Resources.toolRelations, Site, False, True) _
					)
			End With
		End Sub

	End Class
End Namespace

Imports System.Windows.Forms

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.SmartParts
Imports Deklarit.Resources

Namespace WorkItems

	''' <summary>
	''' Browse list for xLicenseServer records, hosted in an xLicenseServerWorkWith view.
	''' </summary>
	Public Class xLicenseServerWorkWithWorkItem
		Inherits WorkWithWorkItemBase(Of xLicenseServerWorkWith)

		Public Sub New()
			' This name matches the prefix of every permission string below.
			MyBase.New("xLicenseServer")
			With UICommandDefinitionContainer
				' The Tasks entry sits at Site, and the commands after it go under Site &
				' UIFolderNames.Tasks. The commands, keys and permissions match
				' xLicenseServerSelectionListWorkItem, so keep the two in step. Copy needs Insert,
				' and View adds "!xLicenseServer.Update" next to Select.
				.Add(New UICommandDefinition(UICommandNames.UITasks.Name, Resources.Tasks, Site, True), _
			            New UICommandDefinition(FormCommandNames.View.Name, Resources.toolDisplay, Site & UIFolderNames.Tasks, FormCommandNames.View, Keys.None, "xLicenseServer.Select;!xLicenseServer.Update"), _
				        New UICommandDefinition(FormCommandNames.Insert.Name, Resources.toolInsert, Site & UIFolderNames.Tasks, FormCommandNames.Insert, Keys.Insert, "xLicenseServer.Insert"), _
			            New UICommandDefinition(FormCommandNames.Update.Name, Resources.toolUpdate, Site & UIFolderNames.Tasks, FormCommandNames.Update, Keys.None, "xLicenseServer.Update"), _
				        New UICommandDefinition(FormCommandNames.Delete.Name, Resources.toolDelete, Site & UIFolderNames.Tasks, FormCommandNames.Delete, Keys.Delete, "xLicenseServer.Delete"), _
						New UICommandDefinition(FormCommandNames.Copy.Name, Resources.toolCopy, Site & UIFolderNames.Tasks, FormCommandNames.Copy, Keys.None, "xLicenseServer.Insert"), _
				        New UICommandDefinition(FormCommandNames.Refresh.Name, Resources.toolRefresh, Site & UIFolderNames.Tasks, FormCommandNames.Refresh, Keys.F5, "xLicenseServer.Select"), _
						New UICommandDefinition(FormCommandNames.FillAll.Name, Resources.toolLoadAll, Site & UIFolderNames.Tasks, FormCommandNames.FillAll, Keys.F6, "xLicenseServer.Select"), _
                        New UICommandDefinition(FormCommandNames.Print.Name, Resources.toolPrint, Site & UIFolderNames.Tasks, FormCommandNames.Print, Keys.Control Or Keys.P, "xLicenseServer.Select"), _
                        New UICommandDefinition(FormCommandNames.Export.Name, Resources.toolExport, Site, False, True), _
                        New UICommandDefinition(FormCommandNames.ExportExcel.Name, Resources.toolExportExcel, Site & UIFolderNames.Export, FormCommandNames.ExportExcel, Keys.None, "xLicenseServer.Select"), _
						New UICommandDefinition(FormCommandNames.Relationships.Name, Resources.toolRelations, Site, False, True) _
					)
			End With
		End Sub

	End Class
End Namespace

Imports System.Windows.Forms

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.SmartParts
Imports Deklarit.Resources

Namespace WorkItems
	''' <summary>UseCase to be used in Hosts with traditional User Interface</summary>
	Public Class xPostcodesSelectionListWorkItem
		Inherits SelectionListWorkItemBase

		''' <summary>
		''' The default list shows a new xPostcodesWorkWith as its filtered view and always gets the
		''' standard commands.
		''' </summary>
		Public Sub New()
            Me.New(New xPostcodesWorkWith, True)
		End Sub

        ''' <summary>
        ''' Passes Nothing as the unfiltered view, so only the filtered view is supplied.
        ''' </summary>
        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)

            ' When this is false, the list registers no commands of its own.
            If addCrudCommands Then
                ' Every xPostcodes permission string must start with the entity name. Copy asks
                ' for Insert, and View also lists "!xPostcodes.Update". The xAddresses entry goes
                ' in the Relationships folder and runs the View command. It checks an xAddresses
                ' permission, not an xPostcodes one, and uses the literal "xAddresses" as both
                ' name and caption.
                UICommandDefinitionContainer.Add( _
                    CType(New UICommandDefinition(FormCommandNames.View.Name, Resources.toolDisplay, Site & UIFolderNames.Tasks, FormCommandNames.View, Keys.None, "xPostcodes.Select;!xPostcodes.Update"), UICommandDefinition), _
                    CType(New UICommandDefinition(FormCommandNames.Insert.Name, Resources.toolInsert, Site & UIFolderNames.Tasks, FormCommandNames.Insert, Keys.Insert, "xPostcodes.Insert"), UICommandDefinition), _
                    CType(New UICommandDefinition(FormCommandNames.Update.Name, Resources.toolUpdate, Site & UIFolderNames.Tasks, FormCommandNames.Update, Keys.None, "xPostcodes.Update"), UICommandDefinition), _
                    CType(New UICommandDefinition(FormCommandNames.Delete.Name, Resources.toolDelete, Site & UIFolderNames.Tasks, FormCommandNames.Delete, Keys.Delete, "xPostcodes.Delete"), UICommandDefinition), _
                    CType(New UICommandDefinition(FormCommandNames.Copy.Name, Resources.toolCopy, Site & UIFolderNames.Tasks, FormCommandNames.Copy, Keys.None, "xPostcodes.Insert"), UICommandDefinition), _
                    CType(New UICommandDefinition(FormCommandNames.Refresh.Name, Resources.toolRefresh, Site & UIFolderNames.Tasks, FormCommandNames.Refresh, Keys.F5, "xPostcodes.Select"), UICommandDefinition), _
                    CType(New UICommandDefinition(FormCommandNames.FillAll.Name, Resources.toolLoadAll, Site & UIFolderNames.Tasks, FormCommandNames.FillAll, Keys.F6, "xPostcodes.Select"), UICommandDefinition), _
                    CType(New UICommandDefinition(FormCommandNames.Print.Name, Resources.toolPrint, Site & UIFolderNames.Tasks, FormCommandNames.Print, Keys.Control Or Keys.P, "xPostcodes.Select"), UICommandDefinition), _
                    CType(New UICommandDefinition(FormCommandNames.Export.Name, Resources.toolExport, Site, False, True), UICommandDefinition), _
                    CType(New UICommandDefinition(FormCommandNames.ExportExcel.Name, Resources.toolExportExcel, Site & UIFolderNames.Export, FormCommandNames.ExportExcel, Keys.None, "xPostcodes.Select"), UICommandDefinition), _
                    CType(New UICommandDefinition("xAddresses", "xAddresses", Site & UIFolderNames.Relationships, FormCommandNames.View, Keys.None, "xAddresses.Select"), UICommandDefinition), _
                    CType(New UICommandDefinition(FormCommandNames.Relationships.Name, Resources.toolRelations, Site, False, True), UICommandDefinition) _
                )
            End If
        End Sub
	End Class
End Namespace

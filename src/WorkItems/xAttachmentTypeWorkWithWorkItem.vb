' Builds the work-with work item for xAttachmentType. The constructor hands the entity name to the
' generic base typed on the xAttachmentType work-with control, then registers the toolbar
' commands. The set matches the selection list's, but here the Tasks entry is added as well. No
' flag guards the registration, so every instance gets all commands.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class xAttachmentTypeWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of SmartParts.xAttachmentTypeWorkWith)

    Public Sub New()
        ' The same name is the prefix of every permission string below, for example
        ' "xAttachmentType.Select".
        MyBase.New("xAttachmentType")

        ' Add commands here.  Make sure the permission is set for the commands
        UICommandDefinitionContainer.Add( _
                    New UICommandDefinition( _
                        "Tasks", Deklarit.Resources.Resources.Tasks, Site, True), _
                        New UICommandDefinition( _
                            "View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "xAttachmentType.Select;!xAttachmentType.Update"), _
                        New UICommandDefinition( _
                            "Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xAttachmentType.Insert"), _
                        New UICommandDefinition( _
                            "Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "xAttachmentType.Update"), _
                        New UICommandDefinition( _
                            "Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xAttachmentType.Delete"), _
                        New UICommandDefinition( _
                            "Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xAttachmentType.Insert"), _
                        New UICommandDefinition( _
                            "Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "xAttachmentType.Select"), _
                        New UICommandDefinition( _
                            "FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xAttachmentType.Select"), _
                        New UICommandDefinition( _
                            "Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "xAttachmentType.Select"), _
                        New UICommandDefinition( _
                            "Export", Deklarit.Resources.Resources.toolExport, Site, False, True), _
                        New UICommandDefinition( _
                            "ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xAttachmentType.Select"), _
                        New UICommandDefinition( _
                            "xAttachment", "xAttachment", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "xAttachment.Select"), _
                        New UICommandDefinition( _
                            "Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True))
    End Sub
End Class
End Namespace

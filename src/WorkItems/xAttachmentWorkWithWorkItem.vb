' Builds the work-with work item for xAttachment. The constructor passes the entity name to the
' generic base typed on the xAttachment work-with control. It then always registers the Tasks
' entry, eight data commands, the Export entry with its Excel child, and the Relationships entry.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class xAttachmentWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of SmartParts.xAttachmentWorkWith)

    Public Sub New()
        ' This name is also the prefix of every permission string below, such as
        ' "xAttachment.Delete" for Delete.
        MyBase.New("xAttachment")

        ' Add commands here.  Make sure the permission is set for the commands
        UICommandDefinitionContainer.Add( _
                    New UICommandDefinition( _
                        "Tasks", Deklarit.Resources.Resources.Tasks, Site, True), _
                        New UICommandDefinition( _
                            "View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "xAttachment.Select;!xAttachment.Update"), _
                        New UICommandDefinition( _
                            "Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xAttachment.Insert"), _
                        New UICommandDefinition( _
                            "Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "xAttachment.Update"), _
                        New UICommandDefinition( _
                            "Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xAttachment.Delete"), _
                        New UICommandDefinition( _
                            "Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xAttachment.Insert"), _
                        New UICommandDefinition( _
                            "Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "xAttachment.Select"), _
                        New UICommandDefinition( _
                            "FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xAttachment.Select"), _
                        New UICommandDefinition( _
                            "Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "xAttachment.Select"), _
                        New UICommandDefinition( _
                            "Export", Deklarit.Resources.Resources.toolExport, Site, False, True), _
                        New UICommandDefinition( _
                            "ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xAttachment.Select"), _
                        New UICommandDefinition( _
                            "Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True))
    End Sub
End Class
End Namespace

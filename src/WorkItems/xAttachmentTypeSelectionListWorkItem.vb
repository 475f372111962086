' Builds a selection-list work item over the xAttachmentType work-with control. On request, it
' fills the command container with the standard data commands plus one link to the related
' xAttachment table. The three constructors chain from fewest to most arguments, so every path
' ends in the base constructor followed by the optional command registration. Entries are grouped
' by site path: data tasks at Site & ".Tasks", Excel export at Site & ".Export" and the related
' table at Site & ".Relationships". The Export and Relationships entries themselves sit at Site.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class xAttachmentTypeSelectionListWorkItem
    Inherits SelectionListWorkItemBase

    ' This constructor is used for the SelectionListWorkItem at built time
    Public Sub New()
        ' Supplies a fresh xAttachmentType work-with control as the filtered view and passes True,
        ' so an instance made this way always carries the command set.
        Me.New(New SmartParts.xAttachmentTypeWorkWith, True)
    End Sub

    Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
        ' Passes Nothing as the unfiltered view, so only the filtered view reaches the base on
        ' this path.
        Me.New(filteredView, Nothing, addCRUDCommands)
    End Sub

    Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
        ' Calls the constructor in the base class.
        MyBase.New(filteredView, unfilteredView)

        ' Add commands here
        If addCrudCommands Then
            ' Copy checks the Insert permission rather than one of its own. View's permission
            ' string lists Select plus a '!'-prefixed Update after a semicolon. Keys.P Or
            ' Keys.Control combines the two flags into Ctrl+P. Only Insert, Delete, Refresh,
            ' FillAll and Print get shortcuts.
            UICommandDefinitionContainer.Add(New UICommandDefinition( _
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
        End If
    End Sub

End Class
End Namespace

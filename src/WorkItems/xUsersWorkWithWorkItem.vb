' Defines the work-with screen for xUsers records, a WorkWithWorkItemBase specialised to the
' xUsersWorkWith smart part and keyed by the name "xUsers". Its constructor lays out the command
' tree as site paths, with Tasks, Export and Relationships groups and each command hanging below
' one of them. Each non-group command carries the xUsers or xErrorLogging permission it requires.
Imports Microsoft.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources

Namespace WorkItems

    Public Class xUsersWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of SmartParts.xUsersWorkWith)

        Public Sub New()


            ' The name passed here is the same xUsers prefix used by every permission string below
            ' except the one on the xErrorLogging relationship.
            MyBase.New("xUsers")

            ' Shortcuts are Insert, Delete, F5, F6 and Keys.Control Or Keys.P, the last a flag
            ' combination giving Ctrl+P; entries without a shortcut pass Nothing. The list matches
            ' the one in xUsersSelectionListWorkItem, except that this one also adds the "Tasks"
            ' group at Site, which its children under Site + ".Tasks" name as their parent.
            UICommandDefinitionContainer.Add( _
                            New UICommandDefinition("Tasks", Resources.Tasks, Site, True) _
                            , New UICommandDefinition("View", Resources.toolDisplay, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.VIEW, Nothing, "xUsers.Select;!xUsers.Update") _
                            , New UICommandDefinition("Insert", Resources.toolInsert, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.INSERT, Keys.Insert, "xUsers.Insert") _
                            , New UICommandDefinition("Update", Resources.toolUpdate, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.UPDATE, Nothing, "xUsers.Update") _
                            , New UICommandDefinition("Delete", Resources.toolDelete, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.DELETE, Keys.Delete, "xUsers.Delete") _
                            , New UICommandDefinition("Copy", Resources.toolCopy, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.COPY, Nothing, "xUsers.Insert") _
                            , New UICommandDefinition("Refresh", Resources.toolRefresh, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.REFRESH, Keys.F5, "xUsers.Select") _
                            , New UICommandDefinition("FillAll", Resources.toolLoadAll, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.RETRIEVEALL, Keys.F6, "xUsers.Select") _
                            , New UICommandDefinition("Print", Resources.toolPrint, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.PRINT, Keys.Control Or Keys.P, "xUsers.Select") _
                            , New UICommandDefinition("Export", Resources.toolExport, Site, False, True) _
                            , New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site + ".Export", ComFunctions.HiearchicalOrdersCommand.EXPORTEXCEL, Nothing, "xUsers.Select") _
                            , New UICommandDefinition("xErrorLogging", "xErrorLogging", Site + ".Relationships", ComFunctions.HiearchicalOrdersCommand.RELATIONS, Nothing, "xErrorLogging.Select") _
                            , New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True) _
                            )
        End Sub

    End Class
End Namespace

' Defines the work-with screen for xSuburbs records by handing the entity name to
' WorkWithWorkItemBase, typed to the xSuburbsWorkWith smart part, and then registering its command
' tree. The tree is a flat list in code but hierarchical by site path: group entries sit directly
' at Site, and each command names its parent by appending ".Tasks", ".Export" or ".Relationships"
' to Site.
Imports Microsoft.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources

Namespace WorkItems

    Public Class xSuburbsWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of SmartParts.xSuburbsWorkWith)

        Public Sub New()


            ' VB requires this call before anything else, and every path in the command list below
            ' is then built from Site as the base constructor leaves it.
            MyBase.New("xSuburbs")

            ' Each command pairs a caption resource, a parent path, an order from
            ' HiearchicalOrdersCommand, an optional shortcut and a permission string. Copy is
            ' gated by xSuburbs.Insert rather than a permission of its own. View alone combines
            ' two names, xSuburbs.Select and a "!"-prefixed xSuburbs.Update. The xAddresses entry
            ' under ".Relationships" uses a literal caption instead of a resource and is gated by
            ' xAddresses.Select. Group entries such as Export and Relationships take no order or
            ' permission.
            UICommandDefinitionContainer.Add( _
                            New UICommandDefinition("Tasks", Resources.Tasks, Site, True) _
                            , New UICommandDefinition("View", Resources.toolDisplay, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.VIEW, Nothing, "xSuburbs.Select;!xSuburbs.Update") _
                            , New UICommandDefinition("Insert", Resources.toolInsert, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.INSERT, Keys.Insert, "xSuburbs.Insert") _
                            , New UICommandDefinition("Update", Resources.toolUpdate, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.UPDATE, Nothing, "xSuburbs.Update") _
                            , New UICommandDefinition("Delete", Resources.toolDelete, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.DELETE, Keys.Delete, "xSuburbs.Delete") _
                            , New UICommandDefinition("Copy", Resources.toolCopy, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.COPY, Nothing, "xSuburbs.Insert") _
                            , New UICommandDefinition("Refresh", Resources.toolRefresh, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.REFRESH, Keys.F5, "xSuburbs.Select") _
                            , New UICommandDefinition("FillAll", Resources.toolLoadAll, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.RETRIEVEALL, Keys.F6, "xSuburbs.Select") _
                            , New UICommandDefinition("Print", Resources.toolPrint, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.PRINT, Keys.Control Or Keys.P, "xSuburbs.Select") _
                            , New UICommandDefinition("Export", Resources.toolExport, Site, False, True) _
                            , New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site + ".Export", ComFunctions.HiearchicalOrdersCommand.EXPORTEXCEL, Nothing, "xSuburbs.Select") _
                            , New UICommandDefinition("xAddresses", "xAddresses", Site + ".Relationships", ComFunctions.HiearchicalOrdersCommand.RELATIONS, Nothing, "xAddresses.Select") _
                            , New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True) _
                            )
        End Sub
    End Class
End Namespace

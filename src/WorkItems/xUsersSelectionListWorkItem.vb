' Builds a selection list over xUsers records on top of SelectionListWorkItemBase, optionally with
' a standard set of record commands. Three constructors chain into one. The parameterless form
' creates a fresh xUsersWorkWith smart part as the filtered view and turns commands on. The
' two-argument form supplies no unfiltered view. The three-argument form hands both views to the
' base and then decides whether to register commands.
Imports System.Windows.Forms

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.Utility
Imports Microsoft.Practices.CompositeUI.WinForms


Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Imports Deklarit.Resources


Namespace WorkItems

    Public Class xUsersSelectionListWorkItem
        Inherits SelectionListWorkItemBase

#Region "Constructors"

        Public Sub New()
            ' MyClass.New binds to this class's own overload, so the parameterless constructor
            ' always ends in the three-argument constructor through the two-argument one.
            MyClass.New(New SmartParts.xUsersWorkWith, True)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            ' Passes Nothing as the unfiltered view, so callers of this overload provide only the
            ' filtered control.
            MyClass.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)

            ' With addCrudCommands False, this class adds nothing to the container, and the list
            ' has no record commands of its own.
            If addCrudCommands Then
                With UICommandDefinitionContainer
                    ' Commands are placed under Site + ".Tasks", but unlike the work-with work
                    ' items, no "Tasks" group entry is added here, only the Export and
                    ' Relationships groups. Each entry's last argument names the permission it
                    ' needs. Copy reuses xUsers.Insert, View pairs xUsers.Select with a
                    ' "!"-prefixed xUsers.Update, and the related xErrorLogging entry needs
                    ' xErrorLogging.Select.
                    .Add( _
                        New UICommandDefinition("View", Resources.toolDisplay, Site + ".Tasks", ComFunctions.HiearchicalOrdersCommand.VIEW, Nothing, "xUsers.Select;!xUsers.Update") _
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
                End With
            End If

        End Sub

#End Region


    End Class
End Namespace

' Builds the selection-list work item for xContacts records from a filtered view, an optional
' unfiltered view and, when asked, a set of command definitions. The three constructors chain into
' one another, so all set-up runs in the three-argument form. The parameterless form supplies a
' new xContactsWorkWith control and turns the commands on.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources
Imports NetAdvantage.SmartParts

Namespace WorkItems

Public Class xContactsSelectionListWorkItem
    Inherits SelectionListWorkItemBase

    ''' <summary>
    ''' Default path: a fresh xContactsWorkWith is the filtered view, there is no unfiltered view,
    ''' and commands are added.
    ''' </summary>
    Public Sub New()
        Me.New(New xContactsWorkWith, True)
    End Sub

    ''' <summary>
    ''' Passes Nothing as the unfiltered view and forwards the flag unchanged.
    ''' </summary>
    Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
        Me.New(filteredView, Nothing, addCRUDCommands)
    End Sub

    Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
        ' The base is built with both views before any command is made, so Site and the container
        ' are read only after it runs.
        MyBase.New(filteredView, unfilteredView)

        ' With the flag False, no command is registered here at all.
        If addCrudCommands Then
            With Me.UICommandDefinitionContainer
                ' VB takes the upper bound, so (11) gives 12 slots, 0 to 11. A new entry needs a
                ' higher bound, or its index throws IndexOutOfRangeException.
                Dim uicdArray(11) As Deklarit.Practices.CompositeUI.UICommandDefinition
                ' Task entries sit under Site & ".Tasks". View's permission string joins two names
                ' with a semicolon, and the second is prefixed with "!".
                uicdArray(0) = New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "xContacts.Select;!xContacts.Update")
                uicdArray(1) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xContacts.Insert")
                uicdArray(2) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "xContacts.Update")
                uicdArray(3) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xContacts.Delete")
                ' Copy is gated by the Insert permission.
                uicdArray(4) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xContacts.Insert")
                uicdArray(5) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Nothing, "xContacts.Select")
                uicdArray(6) = New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xContacts.Select")
                ' Keys.P Or Keys.Control combines the flags into Ctrl+P.
                uicdArray(7) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "xContacts.Select")
                ' Export and Relationships take the five-argument form with False, True. Their
                ' names match the ".Export" and ".Relationships" suffixes that the ExportExcel and
                ' aEmployeeProcedures entries sit under.
                uicdArray(8) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Resources.toolExport, Site, False, True)
                uicdArray(9) = New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xContacts.Select")
                ' The related-table entry needs aEmployeeProcedures.Select, not an xContacts
                ' permission.
                uicdArray(10) = New Deklarit.Practices.CompositeUI.UICommandDefinition("aEmployeeProcedures", _
                                                                    "aEmployeeProcedures", _
                                                                    Site & ".Relationships", _
                                                                    Deklarit.Practices.CompositeUI.DeklaritCommands.RelatedTable, _
                                                                    Nothing, "aEmployeeProcedures.Select")
                uicdArray(11) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True)

                .Add(uicdArray)

            End With
        End If


    End Sub


End Class

End Namespace

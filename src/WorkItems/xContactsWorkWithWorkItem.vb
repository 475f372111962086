' Defines the work-with work item for xContacts, shown through SmartParts.xContactsWorkWith, and
' fills its command container at construction. A Tasks group holds the record commands, Export
' holds the Excel export, and Relationships holds the aEmployeeProcedures related-table command.
' Each child's site is Site followed by its group's name.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems


Public Class xContactsWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of SmartParts.xContactsWorkWith)

    Public Sub New()
        ' The entity name goes to the base first. Site and UICommandDefinitionContainer are read
        ' only after this call.
        MyBase.New("xContacts")

        With UICommandDefinitionContainer
            ' The bound 12 gives 13 slots, one more than the selection list, because index 0 holds
            ' the Tasks group itself.
            Dim uicdArray(12) As Deklarit.Practices.CompositeUI.UICommandDefinition
            ' This group entry is built with True as its fourth argument. The next eight entries
            ' sit under Site & ".Tasks".
            uicdArray(0) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Tasks", Resources.Tasks, Site, True)
            ' View lists xContacts.Select together with "!xContacts.Update", where Update is the
            ' permission the Update entry requires.
            uicdArray(1) = New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "xContacts.Select;!xContacts.Update")
            uicdArray(2) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xContacts.Insert")
            uicdArray(3) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "xContacts.Update")
            uicdArray(4) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xContacts.Delete")
            uicdArray(5) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xContacts.Insert")
            uicdArray(6) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Nothing, "xContacts.Select")
            uicdArray(7) = New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xContacts.Select")
            ' Ctrl+P comes from the combined Keys flags. Insert, Delete and F6 are the other
            ' shortcuts, and Nothing means no shortcut.
            uicdArray(8) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "xContacts.Select")
            uicdArray(9) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Resources.toolExport, Site, False, True)
            uicdArray(10) = New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xContacts.Select")
            uicdArray(11) = New Deklarit.Practices.CompositeUI.UICommandDefinition("aEmployeeProcedures", _
                                                                "aEmployeeProcedures", _
                                                                Site & ".Relationships", _
                                                                Deklarit.Practices.CompositeUI.DeklaritCommands.RelatedTable, _
                                                                Nothing, "aEmployeeProcedures.Select")
            ' The group is created after its child at index 11. Both are in the array before the
            ' single Add below.
            uicdArray(12) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True)

            ' Every slot from 0 to 12 is filled above, so no Nothing entry reaches Add.
            .Add(uicdArray)

        End With

    End Sub
End Class

End Namespace

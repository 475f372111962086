' Builds the selection-list work item for xDefaults records from a filtered view and an optional
' unfiltered view. With the flag set, it adds task, export and relationship group commands. The
' constructors chain down to the three-argument form, and the parameterless one uses a new
' xDefaultsWorkWith with commands enabled.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources
Imports NetAdvantage.SmartParts

Namespace WorkItems

Public Class xDefaultsSelectionListWorkItem
    Inherits SelectionListWorkItemBase

    ''' <summary>
    ''' A new xDefaultsWorkWith becomes the filtered view, and the commands are requested.
    ''' </summary>
    Public Sub New()
        Me.New(New xDefaultsWorkWith, True)
    End Sub

    ''' <summary>
    ''' Nothing fills the unfiltered-view slot.
    ''' </summary>
    Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
        Me.New(filteredView, Nothing, addCRUDCommands)
    End Sub

    Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
        ' Both views go to the base before any command is built from Site.
        MyBase.New(filteredView, unfilteredView)

        ' Without the flag, this constructor adds nothing beyond the base.
        If addCrudCommands Then
            With Me.UICommandDefinitionContainer
                ' Bound 10 means 11 entries, 0 to 10, one fewer than the xContacts and xCountries
                ' lists, since no related-table entry is made.
                Dim uicdArray(10) As Deklarit.Practices.CompositeUI.UICommandDefinition
                ' View requires xDefaults.Select and lists "!xDefaults.Update" after a semicolon.
                uicdArray(0) = New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "xDefaults.Select;!xDefaults.Update")
                uicdArray(1) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xDefaults.Insert")
                uicdArray(2) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "xDefaults.Update")
                uicdArray(3) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xDefaults.Delete")
                ' Copy is allowed by xDefaults.Insert.
                uicdArray(4) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xDefaults.Insert")
                uicdArray(5) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Nothing, "xDefaults.Select")
                uicdArray(6) = New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xDefaults.Select")
                ' The shortcut is the Ctrl+P combination of the two Keys flags.
                uicdArray(7) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "xDefaults.Select")
                uicdArray(8) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Resources.toolExport, Site, False, True)
                ' ExportExcel sits under Site & ".Export", the path named by the Export entry
                ' above.
                uicdArray(9) = New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xDefaults.Select")
                uicdArray(10) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True)

                ' The array is added whole, and every index from 0 to 10 is set.
                .Add(uicdArray)

            End With
        End If


    End Sub


End Class

End Namespace

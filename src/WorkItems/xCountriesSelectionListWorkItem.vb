' Builds the selection-list work item for xCountries records around a filtered view and an
' optional unfiltered one. When the flag allows, it registers task, export and xAddresses
' relationship commands. Each constructor forwards to the three-argument one, and the
' parameterless form supplies a new xCountriesWorkWith and enables the commands.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources
Imports NetAdvantage.SmartParts

Namespace WorkItems

Public Class xCountriesSelectionListWorkItem
    Inherits SelectionListWorkItemBase

    ''' <summary>
    ''' A new xCountriesWorkWith is the filtered view, and the commands are on.
    ''' </summary>
    Public Sub New()
        Me.New(New xCountriesWorkWith, True)
    End Sub

    ''' <summary>
    ''' There is no unfiltered view: Nothing is passed on with the flag.
    ''' </summary>
    Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
        Me.New(filteredView, Nothing, addCRUDCommands)
    End Sub

    Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
        ' The base must exist before Site and UICommandDefinitionContainer are used below.
        MyBase.New(filteredView, unfilteredView)

        ' False leaves the container without these entries.
        If addCrudCommands Then
            With Me.UICommandDefinitionContainer
                ' Upper bound 11 means 12 entries, indexes 0 to 11. Growing the list needs a
                ' larger bound first.
                Dim uicdArray(11) As Deklarit.Practices.CompositeUI.UICommandDefinition
                ' View requires xCountries.Select. The second, "!"-prefixed name is the Update
                ' permission.
                uicdArray(0) = New Deklarit.Practices.CompositeUI.UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "xCountries.Select;!xCountries.Update")
                uicdArray(1) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "xCountries.Insert")
                uicdArray(2) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "xCountries.Update")
                uicdArray(3) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "xCountries.Delete")
                ' Copy reuses the Insert permission.
                uicdArray(4) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "xCountries.Insert")
                uicdArray(5) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Nothing, "xCountries.Select")
                ' F6 runs FillAll, and Select is enough for it, Refresh, Print and ExportExcel.
                uicdArray(6) = New Deklarit.Practices.CompositeUI.UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "xCountries.Select")
                ' Keys.P Or Keys.Control is the Ctrl+P shortcut.
                uicdArray(7) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "xCountries.Select")
                ' Export and Relationships have no command of their own. The ExportExcel and
                ' xAddresses entries sit under their site paths.
                uicdArray(8) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Export", Resources.toolExport, Site, False, True)
                uicdArray(9) = New Deklarit.Practices.CompositeUI.UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "xCountries.Select")
                ' Opening the related xAddresses table is gated by xAddresses.Select.
                uicdArray(10) = New Deklarit.Practices.CompositeUI.UICommandDefinition("xAddresses", _
                                                                    "xAddresses", _
                                                                    Site & ".Relationships", _
                                                                    Deklarit.Practices.CompositeUI.DeklaritCommands.RelatedTable, _
                                                                    Nothing, "xAddresses.Select")
                uicdArray(11) = New Deklarit.Practices.CompositeUI.UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True)

                ' One Add call registers the whole array in index order.
                .Add(uicdArray)

            End With
        End If


    End Sub


End Class

End Namespace

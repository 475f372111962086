' Provides a selection list over aQuoteSections records, by default using a new
' aQuoteSectionsWorkWith control as its filtered view. The constructors chain from fewest to most
' arguments and end in SelectionListWorkItemBase with the filtered view and an optional unfiltered
' view. Only when addCrudCommands is True does the last constructor register definitions. Besides
' the usual actions, the set includes a link to related aQuotes records, placed under the
' Relationships path and gated by an aQuotes permission rather than an aQuoteSections one.
Imports System.Data
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.WorkItems

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Utility
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.WinForms

Imports DeklaritLibrary.WinForms
Imports NetAdvantage.Resources
Imports NetAdvantage.SmartParts

Namespace WorkItems

    Public Class aQuoteSectionsSelectionListWorkItem
        Inherits SelectionListWorkItemBase

        Public Sub New()
            ' Passing True means the default list always carries the full command set, with a new
            ' control each time.
            Me.New(New NetAdvantage.SmartParts.aQuoteSectionsWorkWith(), True)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            ' The unfiltered view is left as Nothing.
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            ' Base construction has finished before Site is read in the definitions below.
            MyBase.New(filteredView, unfilteredView)
            ' With False, nothing is registered here and the constructor returns after the base
            ' call.
            If addCrudCommands Then
                With UICommandDefinitionContainer
                    ' The aQuotes entry uses the literal 'aQuotes' as both its name and caption
                    ' and issues the RelatedTable command. Its path is Site & '.Relationships',
                    ' the same path as the Relationships group defined last in the array. As in
                    ' the other lists, there is no Tasks group entry, View pairs Select with a
                    ' '!'-prefixed Update entry, and Copy uses Insert.
                    .Add(New UICommandDefinition() { _
                        New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, String.Concat(Site, ".Tasks"), DeklaritCommands.View, Nothing, "aQuoteSections.Select;!aQuoteSections.Update"), _
                        New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, String.Concat(Site, ".Tasks"), DeklaritCommands.Insert, Keys.Insert, "aQuoteSections.Insert"), _
                        New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, String.Concat(Site, ".Tasks"), DeklaritCommands.Update, Nothing, "aQuoteSections.Update"), _
                        New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, String.Concat(Site, ".Tasks"), DeklaritCommands.Delete, Keys.Delete, "aQuoteSections.Delete"), _
                        New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, String.Concat(Site, ".Tasks"), DeklaritCommands.Copy, Nothing, "aQuoteSections.Insert"), _
                        New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, String.Concat(Site, ".Tasks"), DeklaritCommands.ReLoad, Keys.F5, "aQuoteSections.Select"), _
                        New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, String.Concat(Site, ".Tasks"), DeklaritCommands.FillAll, Keys.F6, "aQuoteSections.Select"), _
                        New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, String.Concat(Site, ".Tasks"), DeklaritCommands.Print, Keys.Control Or Keys.P, "aQuoteSections.Select"), _
                        New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True, DeklaritMode.None), _
                        New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, String.Concat(Site, ".Export"), DeklaritCommands.ExportToExcel, Nothing, "aQuoteSections.Select"), _
                        New UICommandDefinition("aQuotes", "aQuotes", String.Concat(Site, ".Relationships"), DeklaritCommands.RelatedTable, Nothing, "aQuotes.Select"), _
                        New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True, DeklaritMode.None) _
                    })
                End With

            End If
        End Sub

    End Class
End Namespace

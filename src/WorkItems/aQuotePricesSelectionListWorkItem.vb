' Provides a selection-list work item for aQuotePrices records whose filtered view defaults to a
' new aQuotePricesWorkWith control. Three constructors chain toward SelectionListWorkItemBase. The
' parameterless one supplies that control and asks for commands, and the two-argument one supplies
' no unfiltered view. The three-argument one hands both views to the base and then, only when
' asked, registers the action and group definitions. Callers that pass False get no definitions
' from this class.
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

    Public Class aQuotePricesSelectionListWorkItem
        Inherits SelectionListWorkItemBase

        Public Sub New()
            ' A fresh aQuotePricesWorkWith instance is created on every call, so two lists built
            ' this way never share one control.
            Me.New(New NetAdvantage.SmartParts.aQuotePricesWorkWith(), True)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            ' Nothing is passed as the unfiltered view, so only the filtered view reaches the base
            ' constructor.
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            ' The base constructor runs before the flag is checked, so Site can be read while the
            ' definitions are built.
            MyBase.New(filteredView, unfilteredView)
            ' With False, the constructor ends after base construction and adds no definitions of
            ' its own.
            If addCrudCommands Then
                With UICommandDefinitionContainer
                    ' Unlike the work-with screen, this array defines no Tasks group entry, yet
                    ' every action except ExportExcel still names Site & '.Tasks' as its path. As
                    ' elsewhere, Copy is gated by the Insert permission. View pairs Select with an
                    ' Update entry prefixed with '!'.
                    .Add(New UICommandDefinition() { _
                        New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, String.Concat(Site, ".Tasks"), DeklaritCommands.View, Nothing, "aQuotePrices.Select;!aQuotePrices.Update"), _
                        New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, String.Concat(Site, ".Tasks"), DeklaritCommands.Insert, Keys.Insert, "aQuotePrices.Insert"), _
                        New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, String.Concat(Site, ".Tasks"), DeklaritCommands.Update, Nothing, "aQuotePrices.Update"), _
                        New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, String.Concat(Site, ".Tasks"), DeklaritCommands.Delete, Keys.Delete, "aQuotePrices.Delete"), _
                        New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, String.Concat(Site, ".Tasks"), DeklaritCommands.Copy, Nothing, "aQuotePrices.Insert"), _
                        New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, String.Concat(Site, ".Tasks"), DeklaritCommands.ReLoad, Keys.F5, "aQuotePrices.Select"), _
                        New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, String.Concat(Site, ".Tasks"), DeklaritCommands.FillAll, Keys.F6, "aQuotePrices.Select"), _
                        New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, String.Concat(Site, ".Tasks"), DeklaritCommands.Print, Keys.Control Or Keys.P, "aQuotePrices.Select"), _
                        New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True, DeklaritMode.None), _
                        New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, String.Concat(Site, ".Export"), DeklaritCommands.ExportToExcel, Nothing, "aQuotePrices.Select"), _
                        New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True, DeklaritMode.None) _
                    })
                End With

            End If
        End Sub

    End Class
End Namespace

' Sets up a selection list over aReceivedOrder records that can optionally carry the same record,
' export and print commands as the work-with item. All three constructors chain into one. The
' parameterless form supplies a new aReceivedOrderWorkWith as the filtered view with commands on.
' The two-argument form passes Nothing for the unfiltered view. Only the three-argument form calls
' the base and registers commands.
Imports System.Windows.Forms

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
    Public Class aReceivedOrderSelectionListWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase
        '#Region "Constructor and initializing"

        ''' <summary>
        ''' Class constructor
        ''' </summary>
        Public Sub New()
            ' Each parameterless construction builds its own aReceivedOrderWorkWith control rather
            ' than sharing one.
            MyClass.New(New NetAdvantage.SmartParts.aReceivedOrderWorkWith, True)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            ' Nothing here means the base receives no separate unfiltered view.
            MyClass.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            ' This has to be the first statement. Site, which is read below for the parent paths,
            ' comes from the base.
            MyBase.New(filteredView, unfilteredView)
            ' With False, this class registers no commands at all. The True branch adds no Tasks
            ' group entry of its own, only children placed under Site & ".Tasks".
            If addCrudCommands Then
                UICommandDefinitionContainer.Add(New UICommandDefinition() {
                    New UICommandDefinition("View", Deklarit.Resources.Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aReceivedOrder.Select;!aReceivedOrder.Update"),
                    New UICommandDefinition("Insert", Deklarit.Resources.Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aReceivedOrder.Insert"),
                    New UICommandDefinition("Update", Deklarit.Resources.Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aReceivedOrder.Update"),
                    New UICommandDefinition("Delete", Deklarit.Resources.Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aReceivedOrder.Delete"),
                    New UICommandDefinition("Copy", Deklarit.Resources.Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aReceivedOrder.Insert"),
                    New UICommandDefinition("Refresh", Deklarit.Resources.Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aReceivedOrder.Select"),
                    New UICommandDefinition("FillAll", Deklarit.Resources.Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aReceivedOrder.Select"),
                    New UICommandDefinition("Print", Deklarit.Resources.Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aReceivedOrder.Select"),
                    New UICommandDefinition("Export", Deklarit.Resources.Resources.toolExport, Site, False, True, DeklaritMode.none),
                    New UICommandDefinition("ExportExcel", Deklarit.Resources.Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aReceivedOrder.Select"),
                    New UICommandDefinition("Relationships", Deklarit.Resources.Resources.toolRelations, Site, False, True, DeklaritMode.none)
                })
            End If
        End Sub

        '#End Region
    End Class

End Namespace

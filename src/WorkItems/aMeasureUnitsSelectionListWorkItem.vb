' Builds the selection list for aMeasureUnits records and can add its record commands. Three
' constructors chain into one another. The parameterless one creates a fresh aMeasureUnitsWorkWith
' as the filtered view and asks for the commands. The two-argument one passes no unfiltered view.
' The three-argument one calls the base class and then, only when addCrudCommands is True, adds
' the View to Relationships command array, including a related-table link to aParts.
Option Strict On
Option Explicit On

Imports System.Data.SqlClient
Imports NetAdvantage.SmartParts
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.SmartParts

Namespace WorkItems

    ''' <summary>
    ''' Everything here is done in the constructors; the class adds no methods or properties of its
    ''' own.
    ''' </summary>
    Public Class aMeasureUnitsSelectionListWorkItem
        Inherits SelectionListWorkItemBase

#Region " Constructors "

        ''' <summary>
        ''' The default path: a new aMeasureUnitsWorkWith control is the filtered view, and the
        ''' record commands are added.
        ''' </summary>
        Public Sub New()
            Me.New(New aMeasureUnitsWorkWith, True)
        End Sub


        ''' <summary>
        ''' Use this when the caller supplies the filtered view. The unfiltered view is left as
        ''' Nothing.
        ''' </summary>
        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        ''' <summary>
        ''' Every other constructor ends here, so the command setup below is shared by all three.
        ''' </summary>
        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal unfilteredView As System.Windows.Forms.Control, ByVal addCrudCommands As Boolean)
            ' The base class receives both views before any commands are added. The unfiltered
            ' view may be Nothing when it comes through the two-argument constructor.
            MyBase.New(filteredView, unfilteredView)
            ' With False, the list gets no commands from this class. A caller would pass False
            ' when showing the list purely for picking a record.
            If addCrudCommands Then
                ' Most permissions use aMeasureUnits.* names. For example, Copy requires
                ' aMeasureUnits.Insert, and the aParts link requires aParts.Select. Shortcuts are
                ' Insert, Delete, F5 for Refresh, F6 for FillAll and Ctrl+P for Print.
                UICommandDefinitionContainer.Add(New UICommandDefinition() { _
                    New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aMeasureUnits.Select;!aMeasureUnits.Update"), _
                    New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Windows.Forms.Keys.Insert, "aMeasureUnits.Insert"), _
                    New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aMeasureUnits.Update"), _
                    New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Windows.Forms.Keys.Delete, "aMeasureUnits.Delete"), _
                    New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aMeasureUnits.Insert"), _
                    New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Windows.Forms.Keys.F5, "aMeasureUnits.Select"), _
                    New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Windows.Forms.Keys.F6, "aMeasureUnits.Select"), _
                    New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Windows.Forms.Keys.Control Or Windows.Forms.Keys.P, "aMeasureUnits.Select"), _
                    New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None), _
                    New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aMeasureUnits.Select"), _
                    New UICommandDefinition("aParts", "aParts", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aParts.Select"), _
                    New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None)})
            End If
        End Sub

#End Region

    End Class

End Namespace

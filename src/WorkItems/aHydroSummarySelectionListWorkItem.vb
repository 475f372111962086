' Builds a selection list over aHydroSummary records and, when asked, registers the standard
' record commands for it. The constructors chain down to the three-argument one, which runs the
' base constructor before adding commands whose paths are built from Site. The parameterless form
' passes a new aHydroSummaryWorkWith control, no unfiltered view, and turns the commands on.
Option Strict On
Option Explicit On
Option Infer Off

Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources

Namespace WorkItems
    Public Class aHydroSummarySelectionListWorkItem
        Inherits SelectionListWorkItemBase
#Region " Custom Fields Below Here "


#End Region

        Public Sub New()
            Me.New(New NetAdvantage.SmartParts.aHydroSummaryWorkWith, True)
        End Sub

        ''' <summary>
        ''' Passes Nothing as the unfiltered view, so a caller that supplies one control gets only
        ''' the filtered view.
        ''' </summary>
        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal unfilteredView As System.Windows.Forms.Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)

            ' When this is False, this class adds no command definitions. Most entries sit under
            ' Site & ".Tasks". Export and Relationships sit directly at Site, and ExportExcel sits
            ' under Site & ".Export", which is the path of the Export entry.
            If addCrudCommands Then
                ' The last argument names the aHydroSummary operation each command is tied to.
                ' Copy reuses the Insert name, and Refresh, FillAll, Print and ExportExcel reuse
                ' Select. View pairs Select with a negated Update. The Ctrl+P shortcut is the
                ' Control modifier flag OR-ed with the P key code.
                UICommandDefinitionContainer.Add( _
                 New UICommandDefinition("View", Resources.toolDisplay, MyBase.Site & ".Tasks", DeklaritCommands.View, Nothing, "aHydroSummary.Select;!aHydroSummary.Update"), _
                 New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, System.Windows.Forms.Keys.Insert, "aHydroSummary.Insert"), _
                 New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aHydroSummary.Update"), _
                 New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, System.Windows.Forms.Keys.Delete, "aHydroSummary.Delete"), _
                 New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aHydroSummary.Insert"), _
                    New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, System.Windows.Forms.Keys.F5, "aHydroSummary.Select"), _
                    New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, System.Windows.Forms.Keys.F6, "aHydroSummary.Select"), _
                    New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P, "aHydroSummary.Select"), _
                    New UICommandDefinition("Export", Resources.toolExport, Site), _
                        New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aHydroSummary.Select"), _
                    New UICommandDefinition("Relationships", Resources.toolRelations, Site) _
                    )
            End If
        End Sub


    End Class

End Namespace

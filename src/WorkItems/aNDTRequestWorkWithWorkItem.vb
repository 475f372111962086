' Sets up the command set for the aNDTRequest browse screen. The constructor passes the entity
' name to the base class and then adds one array of command definitions: a Tasks group with the
' record commands, an Export group holding the Excel export, and a Relationships group. Children
' are placed by adding ".Tasks" or ".Export" to Site, which must match those group names. No entry
' is placed under ".Relationships", so that group holds no links.
Option Strict On
Option Explicit On

Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports NetAdvantage.SmartParts
Namespace WorkItems


    ''' <summary>
    ''' The base class is typed on aNDTRequestWorkWith, the same control that
    ''' aNDTRequestSelectionListWorkItem creates by default.
    ''' </summary>
    Public Class aNDTRequestWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of aNDTRequestWorkWith)
        ''' <summary>
        ''' Copy is gated by aNDTRequest.Insert. View lists aNDTRequest.Select along with
        ''' !aNDTRequest.Update. The shortcuts are Insert, Delete, F5 for Refresh, F6 for FillAll
        ''' and Ctrl+P for Print.
        ''' </summary>
        Public Sub New()
            ' Every permission string below uses this same "aNDTRequest" prefix.
            MyBase.New("aNDTRequest")
            'Tasks Related
            Me.UICommandDefinitionContainer.Add(New UICommandDefinition() { _
            New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
            New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, _
                           Nothing, "aNDTRequest.Select;!aNDTRequest.Update"), _
                New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Windows.Forms.Keys.Insert, "aNDTRequest.Insert"), _
                New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aNDTRequest.Update"), _
                New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Windows.Forms.Keys.Delete, "aNDTRequest.Delete"), _
                New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aNDTRequest.Insert"), _
                New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Windows.Forms.Keys.F5, "aNDTRequest.Select"), _
                New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Windows.Forms.Keys.F6, "aNDTRequest.Select"), _
                New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Windows.Forms.Keys.Control Or Windows.Forms.Keys.P, "aNDTRequest.Select"), _
                New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None), _
                New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aNDTRequest.Select"), _
                New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None) _
                })
        End Sub

    End Class

End Namespace

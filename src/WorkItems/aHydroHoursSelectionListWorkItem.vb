Imports Deklarit.Practices.CompositeUI.WorkItems
Imports System.Windows.Forms
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI
Namespace WorkItems
''' <summary>
''' Selection list for aHydroHours on SelectionListWorkItemBase; it takes a filtered view, an
''' optional unfiltered view, and a flag for adding the aHydroHours command set.
''' </summary>
Public Class aHydroHoursSelectionListWorkItem
    Inherits SelectionListWorkItemBase

    ''' <summary>
    ''' Default form: a new aHydroHoursWorkWith control is the filtered view, with no unfiltered
    ''' view and with the commands added.
    ''' </summary>
    Public Sub New()
        Me.New(New NetAdvantage.SmartParts.aHydroHoursWorkWith(), True)
    End Sub

    ''' <summary>
    ''' Passes Nothing as the unfiltered view, so a caller supplying one control still reaches the
    ''' three-argument constructor.
    ''' </summary>
    Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
        Me.New(filteredView, Nothing, addCRUDCommands)
    End Sub

    ''' <summary>
    ''' Every constructor ends here, and the base receives both views before any command is added.
    ''' </summary>
    Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
        MyBase.New(filteredView, unfilteredView)
        ' When the flag is False, this constructor adds no commands at all.
        If addCrudCommands Then
            ' View through Print go under Me.Site & ".Tasks", ExportExcel under Me.Site &
            ' ".Export", and Export and Relationships sit at Me.Site. This call creates no "Tasks"
            ' entry itself. Copy reuses "aHydroHours.Insert", and View joins "aHydroHours.Select"
            ' and "!aHydroHours.Update" with a semicolon.
            Me.UICommandDefinitionContainer.Add( _
                New UICommandDefinition(
                    "View", Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, Nothing, "aHydroHours.Select;!aHydroHours.Update"), _
                New UICommandDefinition(
                    "Insert", Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aHydroHours.Insert"), _
                New UICommandDefinition(
                    "Update", Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, Nothing, "aHydroHours.Update"), _
                New UICommandDefinition(
                    "Delete", Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aHydroHours.Delete"), _
                New UICommandDefinition(
                    "Copy", Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aHydroHours.Insert"), _
                New UICommandDefinition(
                    "Refresh", Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aHydroHours.Select"), _
                New UICommandDefinition(
                    "FillAll", Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aHydroHours.Select"), _
                New UICommandDefinition(
                    "Print", Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, Keys.Control Or Keys.P, "aHydroHours.Select"), _
                New UICommandDefinition(
                    "Export", Resources.toolExport, Me.Site, False), _
                New UICommandDefinition(
                    "ExportExcel", Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aHydroHours.Select"), _
                New UICommandDefinition(
                    "Relationships", Resources.toolRelations, Me.Site, False) _
                )
        End If
    End Sub
End Class
End Namespace

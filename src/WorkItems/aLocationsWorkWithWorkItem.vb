Imports Deklarit.Practices.CompositeUI

Imports DeKlarit.Resources.Resources
Imports Bitmaps = DeKlarit.Resources.Resources
Imports NetAdvantage.SmartParts
Imports System.Windows.Forms

Namespace WorkItems
    ''' <summary>
    ''' Browse list for aLocations records. The base is given the key "aLocations".
    ''' </summary>
    Public Class aLocationsWorkWithWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.WorkWithWorkItemBase(Of aLocationsWorkWith)

        ''' <summary>
        ''' Builds the command set once per instance. The base constructor must run first, so
        ''' Me.Site and Me.UICommandDefinitionContainer are only read after the base has been
        ''' initialised with the entity key.
        ''' </summary>
        Public Sub New()
            ' This key and the "aLocations." prefix in the permission strings below are
            ' independent literals, so a rename must touch all of them. The "aInventory.Select"
            ' string belongs to another entity and must stay as it is when aLocations is renamed.
            MyBase.New("aLocations")

            ' Everything is added in one Add call. As a worked path, if Me.Site were "Main", the
            ' task commands would resolve to "Main.Tasks", ExportExcel to "Main.Export" and
            ' aInventory to "Main.Relationships". The aInventory entry differs from the others in
            ' three ways: it passes the text "aInventory" where the other commands pass a bitmap,
            ' it uses DeklaritCommands.RelatedTable, and it is listed before its Relationships
            ' parent, whereas Export comes before ExportExcel. Keys.P Or Keys.Control combines the
            ' P key code with the Control modifier flag, giving Ctrl+P. Commands given Nothing
            ' have no shortcut.
            With Me.UICommandDefinitionContainer

                ' "Tasks", "Export" and "Relationships" are parents at Me.Site, and children find
                ' them through the ".Tasks", ".Export" and ".Relationships" suffixes. The
                ' aInventory link is gated by aInventory.Select, so users without that permission
                ' are not offered it even when they can browse locations. This set mirrors
                ' aLocationsSelectionListWorkItem, so keep the two in step. Copy needs Insert, and
                ' View pairs Select with a "!"-prefixed Update.
                .Add(New UICommandDefinition("Tasks", Bitmaps.Tasks, Me.Site, True), _
                     New UICommandDefinition( _
                     "View", _
                      Bitmaps.toolDisplay, _
                      Me.Site + ".Tasks", _
                      DeklaritCommands.View, _
                      Nothing, _
                      "aLocations.Select;!aLocations.Update"), _
                     New UICommandDefinition( _
                     "Insert", _
                      Bitmaps.toolInsert, _
                      Me.Site + ".Tasks", _
                      DeklaritCommands.Insert, _
                      Keys.Insert, _
                      "aLocations.Insert"), _
                      New UICommandDefinition( _
                      "Update", _
                      Bitmaps.toolUpdate, _
                      Me.Site + ".Tasks", _
                      DeklaritCommands.Update, _
                      Nothing, _
                      "aLocations.Update"), _
                     New UICommandDefinition( _
                      "Delete", _
                       Bitmaps.toolDelete, _
                       Me.Site + ".Tasks", _
                       DeklaritCommands.Delete, _
                       Keys.Delete, _
                      "aLocations.Delete"), _
                      New UICommandDefinition( _
                       "Copy", _
                      Bitmaps.toolCopy, _
                        Me.Site + ".Tasks", _
                        DeklaritCommands.Copy, _
                        Nothing, _
                       "aLocations.Insert"), _
                     New UICommandDefinition( _
                       "Refresh", _
                       Bitmaps.toolRefresh, _
                       Me.Site + ".Tasks", _
                       DeklaritCommands.ReLoad, _
                       Keys.F5, _
                      "aLocations.Select"), _
                      New UICommandDefinition( _
                      "FillAll", _
                       Bitmaps.toolLoadAll, _
                       Me.Site + ".Tasks", _
                       DeklaritCommands.FillAll, _
                       Keys.F6, _
                        "aLocations.Select"), _
                      New UICommandDefinition( _
                       "Print", _
                       Bitmaps.toolPrint, _
                       Me.Site + ".Tasks", _
                       DeklaritCommands.Print, _
                       Keys.P Or Keys.Control, _
                      "aLocations.Select"), _
                      New UICommandDefinition( _
                         "Export", _
                         Bitmaps.toolExport, _
                         Me.Site, _
                         False, _
                         True), _
                      New UICommandDefinition( _
                         "ExportExcel", _
                         Bitmaps.toolExportExcel, _
                         Me.Site + ".Export", _
                         DeklaritCommands.ExportToExcel, _
                          Nothing, _
                       "aLocations.Select"), _
                      New UICommandDefinition( _
                      "aInventory", _
                     "aInventory", _
                     Me.Site + ".Relationships", DeklaritCommands.RelatedTable, _
                          Nothing, _
                       "aInventory.Select"), _
                      New UICommandDefinition( _
                      "Relationships", _
                       Bitmaps.toolRelations, _
                       Me.Site, _
                       False, _
                       True))

            End With

        End Sub
    End Class
End Namespace

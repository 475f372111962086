' Builds the selection-list work item for aLocations records. A filtered view, and optionally an
' unfiltered one, go to the base class, and the constructor can add the standard list commands
' plus one command leading to the related aInventory table. Both shorter constructors lead into
' the three-argument one, so the command set is written once. Each command pairs a path under
' Me.Site with an optional shortcut and a permission name.
Imports System.Windows.Forms
Imports DeKlarit.Resources.Resources
Imports Bitmaps = DeKlarit.Resources.Resources
Imports Deklarit.Practices.CompositeUI
Imports NetAdvantage.SmartParts

Namespace WorkItems
    Public Class aLocationsSelectionListWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase

        ''' <summary>
        ''' Default form: a new aLocationsWorkWith becomes the filtered view, no unfiltered view is
        ''' given, and the command set is always requested.
        ''' </summary>
        Public Sub New()
            Me.New(New aLocationsWorkWith, True)
        End Sub

        ''' <summary>
        ''' Forwards with Nothing as the unfiltered view.
        ''' </summary>
        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)

            ' When False, nothing is added and the container stays as the base constructor set it
            ' up; Me.Site is read only after MyBase.New returns.
            If addCrudCommands Then
                With Me.UICommandDefinitionContainer
                    ' Most entries go under Me.Site + ".Tasks", so a site "S" gives "S.Tasks", and
                    ' ExportExcel goes under "S.Export". Copy shares the Insert permission, and
                    ' Refresh, FillAll, Print and ExportExcel require only Select. The aInventory
                    ' entry has a text caption instead of a bitmap and is the only one under
                    ' ".Relationships". It uses DeklaritCommands.RelatedTable and checks
                    ' aInventory.Select, so the related table's permission governs it, not an
                    ' aLocations one. Export and Relationships use the two-Boolean overload
                    ' directly on Me.Site. View alone lists two names joined by ';', the second
                    ' marked with '!'.
                    .Add( _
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
                    System.Windows.Forms.Keys.Insert, _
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
            End If
        End Sub
    End Class
End Namespace

' Builds the selection-list work item for aJobTests records. A filtered view, and optionally an
' unfiltered one, are handed to the base class, and the constructor can then fill the base's
' UICommandDefinitionContainer with the standard list commands. Both shorter constructors lead
' into the three-argument one, so the command set is defined in one place. Each command pairs a
' site path derived from Me.Site with an optional shortcut key and a permission name prefixed with
' aJobTests.
Imports System.Windows.Forms
Imports DeKlarit.Resources.Resources
Imports Bitmaps = DeKlarit.Resources.Resources
Imports Deklarit.Practices.CompositeUI
Imports NetAdvantage.SmartParts

Namespace WorkItems
    Public Class aJobTestsSelectionListWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase

        ''' <summary>
        ''' Default form: creates a fresh aJobTestsWorkWith as the filtered view and, through the
        ''' two-argument constructor, supplies no unfiltered view and always asks for the command
        ''' set.
        ''' </summary>
        Public Sub New()
            Me.New(New aJobTestsWorkWith, True)
        End Sub

        ''' <summary>
        ''' Passes Nothing as the unfiltered view and forwards the other arguments unchanged.
        ''' </summary>
        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)

            ' With False the container stays as the base constructor left it; Me.Site is read only
            ' here, after MyBase.New has returned.
            If addCrudCommands Then
                With Me.UICommandDefinitionContainer
                    ' Most commands go under Me.Site + ".Tasks", so a site of "S" gives "S.Tasks",
                    ' and ExportExcel goes under "S.Export". Export and Relationships are built
                    ' with the overload taking two Boolean flags and sit directly on Me.Site,
                    ' matching the ".Export" and ".Relationships" suffixes; no command here uses
                    ' the ".Relationships" path. Copy reuses the Insert permission, while Refresh,
                    ' FillAll, Print and ExportExcel need only Select. Shortcuts are Insert,
                    ' Delete, F5, F6 and Keys.P Or Keys.Control, that is Ctrl+P. View alone lists
                    ' two names joined by ';', the second marked with '!'.
                    .Add( _
                    New UICommandDefinition( _
                    "View", _
                    Bitmaps.toolDisplay, _
                    Me.Site + ".Tasks", _
                    DeklaritCommands.View, _
                    Nothing, _
                    "aJobTests.Select;!aJobTests.Update"), _
                    New UICommandDefinition( _
                    "Insert", _
                    Bitmaps.toolInsert, _
                    Me.Site + ".Tasks", _
                    DeklaritCommands.Insert, _
                    System.Windows.Forms.Keys.Insert, _
                    "aJobTests.Insert"), _
                    New UICommandDefinition( _
                     "Update", _
                     Bitmaps.toolUpdate, _
                     Me.Site + ".Tasks", _
                     DeklaritCommands.Update, _
                     Nothing, _
                     "aJobTests.Update"), _
                     New UICommandDefinition( _
                     "Delete", _
                    Bitmaps.toolDelete, _
                      Me.Site + ".Tasks", _
                      DeklaritCommands.Delete, _
                      Keys.Delete, _
                    "aJobTests.Delete"), _
                     New UICommandDefinition( _
                      "Copy", _
                     Bitmaps.toolCopy, _
                       Me.Site + ".Tasks", _
                       DeklaritCommands.Copy, _
                       Nothing, _
                       "aJobTests.Insert"), _
                     New UICommandDefinition( _
                      "Refresh", _
                     Bitmaps.toolRefresh, _
                        Me.Site + ".Tasks", _
                        DeklaritCommands.ReLoad, _
                        Keys.F5, _
                        "aJobTests.Select"), _
                      New UICommandDefinition( _
                      "FillAll", _
                     Bitmaps.toolLoadAll, _
                      Me.Site + ".Tasks", _
                      DeklaritCommands.FillAll, _
                      Keys.F6, _
                      "aJobTests.Select"), _
                     New UICommandDefinition( _
                      "Print", _
                     Bitmaps.toolPrint, _
                      Me.Site + ".Tasks", _
                      DeklaritCommands.Print, _
                      Keys.P Or Keys.Control, _
                     "aJobTests.Select"), _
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
                       "aJobTests.Select"), _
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

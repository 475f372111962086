' Builds the selection-list work item for aMaterials records. A filtered view, and optionally an
' unfiltered one, are passed to the base class, and the constructor may add the standard list
' commands plus one leading to the related aJobs table. The two shorter constructors both end in
' the three-argument one, so the command set has one definition. Each command combines a path
' derived from Me.Site, an optional shortcut key and a permission name.
Imports System.Windows.Forms
Imports DeKlarit.Resources.Resources
Imports Bitmaps = DeKlarit.Resources.Resources
Imports Deklarit.Practices.CompositeUI
Imports NetAdvantage.SmartParts

Namespace WorkItems
    Public Class aMaterialsSelectionListWorkItem
        Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase

        ''' <summary>
        ''' Default form: uses a new aMaterialsWorkWith as the filtered view, no unfiltered view,
        ''' and always adds the commands.
        ''' </summary>
        Public Sub New()
            Me.New(New aMaterialsWorkWith, True)
        End Sub

        ''' <summary>
        ''' Supplies Nothing for the unfiltered view and forwards the rest.
        ''' </summary>
        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            MyBase.New(filteredView, unfilteredView)

            ' False skips every addition below, leaving the container as the base built it;
            ' Me.Site is only read after MyBase.New has run.
            If addCrudCommands Then
                With Me.UICommandDefinitionContainer
                    ' Task commands use Me.Site + ".Tasks", for example "S.Tasks" when the site is
                    ' "S", and ExportExcel uses "S.Export". Copy checks the Insert permission, and
                    ' Refresh, FillAll, Print and ExportExcel check only Select. The aJobs entry
                    ' carries a text caption rather than a bitmap and is the sole command under
                    ' ".Relationships". It uses DeklaritCommands.RelatedTable with the
                    ' aJobs.Select permission, so access depends on the related table's rights.
                    ' Export and Relationships use the two-Boolean overload on Me.Site itself.
                    ' View alone lists two names joined by ';', the second marked with '!'.
                    .Add( _
                    New UICommandDefinition( _
                    "View", _
                    Bitmaps.toolDisplay, _
                    Me.Site + ".Tasks", _
                    DeklaritCommands.View, _
                    Nothing, _
                    "aMaterials.Select;!aMaterials.Update"), _
                    New UICommandDefinition( _
                    "Insert", _
                    Bitmaps.toolInsert, _
                    Me.Site + ".Tasks", _
                    DeklaritCommands.Insert, _
                    System.Windows.Forms.Keys.Insert, _
                    "aMaterials.Insert"), _
                    New UICommandDefinition( _
                     "Update", _
                     Bitmaps.toolUpdate, _
                     Me.Site + ".Tasks", _
                     DeklaritCommands.Update, _
                     Nothing, _
                     "aMaterials.Update"), _
                     New UICommandDefinition( _
                     "Delete", _
                    Bitmaps.toolDelete, _
                      Me.Site + ".Tasks", _
                      DeklaritCommands.Delete, _
                      Keys.Delete, _
                    "aMaterials.Delete"), _
                     New UICommandDefinition( _
                      "Copy", _
                     Bitmaps.toolCopy, _
                       Me.Site + ".Tasks", _
                       DeklaritCommands.Copy, _
                       Nothing, _
                       "aMaterials.Insert"), _
                     New UICommandDefinition( _
                      "Refresh", _
                     Bitmaps.toolRefresh, _
                        Me.Site + ".Tasks", _
                        DeklaritCommands.ReLoad, _
                        Keys.F5, _
                        "aMaterials.Select"), _
                      New UICommandDefinition( _
                      "FillAll", _
                     Bitmaps.toolLoadAll, _
                      Me.Site + ".Tasks", _
                      DeklaritCommands.FillAll, _
                      Keys.F6, _
                      "aMaterials.Select"), _
                     New UICommandDefinition( _
                      "Print", _
                     Bitmaps.toolPrint, _
                      Me.Site + ".Tasks", _
                      DeklaritCommands.Print, _
                      Keys.P Or Keys.Control, _
                     "aMaterials.Select"), _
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
                       "aMaterials.Select"), _
                      New UICommandDefinition( _
                       "aJobs", _
                     "aJobs", _
                     Me.Site + ".Relationships", DeklaritCommands.RelatedTable, _
                          Nothing, _
                       "aJobs.Select"), _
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

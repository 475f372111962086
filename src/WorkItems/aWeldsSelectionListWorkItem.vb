' Builds a selection-list work item over an aWeldsWorkWith control, using the same constructor
' chain as the other selection lists and defaulting to a new control with commands on. Besides the
' task and export entries, it registers three related-table commands, each keyed to the Select
' entry of another entity. These are grouped under a Relationships path built from Me.Site.
Option Strict On
Option Explicit On

Imports DeKlarit.Resources
Imports NetAdvantage.SmartParts
Imports Deklarit.Practices.CompositeUI
Namespace WorkItems
Public Class aWeldsSelectionListWorkItem
    Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase

#Region "Public Enumeration Definitions"
#End Region

#Region "Constructor"

    ''' <summary>
    ''' Chains to the three-argument form with a new control and True.
    ''' </summary>
    Public Sub New()
        Me.New(New NetAdvantage.SmartParts.aWeldsWorkWith, True)
    End Sub

    ''' <summary>
    ''' Leaves the unfiltered view as Nothing.
    ''' </summary>
    Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
        Me.New(filteredView, Nothing, addCRUDCommands)
    End Sub

    Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal unfilteredView As System.Windows.Forms.Control, ByVal addCrudCommands As Boolean)
        ' The base constructor runs first, so Me.Site is read only after it returns.
        MyBase.New(filteredView, unfilteredView)
        ' False skips every registration below, including the related-table entries.
        If addCrudCommands Then
            With Me.UICommandDefinitionContainer
                ' Keys.P Or Keys.Control gives Ctrl+P for Print, and ExportExcel nests under the
                ' Export entry through its ".Export" path. The three RelatedTable entries use
                ' plain literal captions instead of Resources strings. They take Me.Site &
                ' ".Relationships" as parent, which matches the Relationships entry added last.
                .Add( _
                    New UICommandDefinition("View", Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, _
                                Nothing, "aWelds.Select;!aWelds.Update"), _
                    New UICommandDefinition("Insert", Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, _
                                Global.System.Windows.Forms.Keys.Insert, "aWelds.Insert"), _
                    New UICommandDefinition("Update", Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, _
                                Nothing, "aWelds.Update"), _
                    New UICommandDefinition("Delete", Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, _
                                Global.System.Windows.Forms.Keys.Delete, "aWelds.Delete"), _
                    New UICommandDefinition("Copy", Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, _
                                Nothing, "aWelds.Insert"), _
                    New UICommandDefinition("Refresh", Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, _
                                Global.System.Windows.Forms.Keys.F5, "aWelds.Select"), _
                    New UICommandDefinition("FillAll", Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, _
                                Global.System.Windows.Forms.Keys.F6, "aWelds.Select"), _
                    New UICommandDefinition("Print", Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, _
                                System.Windows.Forms.Keys.P Or System.Windows.Forms.Keys.Control, "aWelds.Select"), _
                    New UICommandDefinition("Export", Resources.toolExport, Me.Site, False, True), _
                    New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, _
                                Nothing, "aWelds.Select"), _
                    New UICommandDefinition("aNDTRequest", "aNDTRequest", Me.Site & ".Relationships", DeklaritCommands.RelatedTable, _
                                Nothing, "aNDTRequest.Select"), _
                    New UICommandDefinition("aWeldEmployeeLink", "aWeldEmployeeLink", Me.Site & ".Relationships", DeklaritCommands.RelatedTable, _
                                Nothing, "aWeldEmployeeLink.Select"), _
                    New UICommandDefinition("aWeldTests", "aWeldTests", Me.Site & ".Relationships", DeklaritCommands.RelatedTable, _
                                Nothing, "aWeldTests.Select"), _
                    New UICommandDefinition("Relationships", Resources.toolRelations, Me.Site, False, True) _
                          )
            End With
        End If
    End Sub

#End Region

End Class
End Namespace

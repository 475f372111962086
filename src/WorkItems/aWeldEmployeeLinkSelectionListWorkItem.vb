' Builds a selection-list work item over an aWeldEmployeeLinkWorkWith control and, when asked,
' registers its command set. Three constructors chain downward: the parameterless one supplies a
' new control and True, the two-argument one supplies Nothing for the unfiltered view, and the
' last one calls the base and then fills UICommandDefinitionContainer. Every command it adds is
' parented to a path built from Me.Site, so the command paths depend on the value Site holds once
' the base constructor has returned.
Option Strict On
Option Explicit On

Imports DeKlarit.Resources
Imports NetAdvantage.SmartParts
Imports Deklarit.Practices.CompositeUI
Namespace WorkItems
Public Class aWeldEmployeeLinkSelectionListWorkItem
    Inherits Deklarit.Practices.CompositeUI.WorkItems.SelectionListWorkItemBase

#Region "Public Enumeration Definitions"
#End Region

#Region "Constructor"

    ''' <summary>
    ''' Default path: a fresh aWeldEmployeeLinkWorkWith control becomes the filtered view and the
    ''' command set is turned on.
    ''' </summary>
    Public Sub New()
        Me.New(New NetAdvantage.SmartParts.aWeldEmployeeLinkWorkWith, True)
    End Sub

    ''' <summary>
    ''' Passes Nothing as the unfiltered view, so only the filtered control reaches the base.
    ''' </summary>
    Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
        Me.New(filteredView, Nothing, addCRUDCommands)
    End Sub

    Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal unfilteredView As System.Windows.Forms.Control, ByVal addCrudCommands As Boolean)
        ' The base constructor must run first, because the command paths below read Me.Site.
        MyBase.New(filteredView, unfilteredView)
        ' With False the container is left as the base constructor set it, so this class adds no
        ' task, export or relationship entries.
        If addCrudCommands Then
            With Me.UICommandDefinitionContainer
                ' Entries are added in one call, in menu order. Print's key is Keys.P Or
                ' Keys.Control, which is the Ctrl+P chord. ExportExcel takes Me.Site & ".Export"
                ' as its parent, which is the path of the Export entry added just before it.
                .Add( _
                    New UICommandDefinition("View", Resources.toolDisplay, Me.Site & ".Tasks", DeklaritCommands.View, _
                                Nothing, "aWeldEmployeeLink.Select;!aWeldEmployeeLink.Update"), _
                    New UICommandDefinition("Insert", Resources.toolInsert, Me.Site & ".Tasks", DeklaritCommands.Insert, _
                                Global.System.Windows.Forms.Keys.Insert, "aWeldEmployeeLink.Insert"), _
                    New UICommandDefinition("Update", Resources.toolUpdate, Me.Site & ".Tasks", DeklaritCommands.Update, _
                                Nothing, "aWeldEmployeeLink.Update"), _
                    New UICommandDefinition("Delete", Resources.toolDelete, Me.Site & ".Tasks", DeklaritCommands.Delete, _
                                Global.System.Windows.Forms.Keys.Delete, "aWeldEmployeeLink.Delete"), _
                    New UICommandDefinition("Copy", Resources.toolCopy, Me.Site & ".Tasks", DeklaritCommands.Copy, _
                                Nothing, "aWeldEmployeeLink.Insert"), _
                    New UICommandDefinition("Refresh", Resources.toolRefresh, Me.Site & ".Tasks", DeklaritCommands.ReLoad, _
                                Global.System.Windows.Forms.Keys.F5, "aWeldEmployeeLink.Select"), _
                    New UICommandDefinition("FillAll", Resources.toolLoadAll, Me.Site & ".Tasks", DeklaritCommands.FillAll, _
                                Global.System.Windows.Forms.Keys.F6, "aWeldEmployeeLink.Select"), _
                    New UICommandDefinition("Print", Resources.toolPrint, Me.Site & ".Tasks", DeklaritCommands.Print, _
                                System.Windows.Forms.Keys.P Or System.Windows.Forms.Keys.Control, "aWeldEmployeeLink.Select"), _
                    New UICommandDefinition("Export", Resources.toolExport, Me.Site, False, True), _
                    New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Me.Site & ".Export", DeklaritCommands.ExportToExcel, _
                                Nothing, "aWeldEmployeeLink.Select"), _
                    New UICommandDefinition("Relationships", Resources.toolRelations, Me.Site, False, True) _
                          )
            End With
        End If
    End Sub

#End Region

End Class
End Namespace

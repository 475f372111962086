' Sets up the work-with work item for aWeldEmployeeLink, with the aWeldEmployeeLinkWorkWith
' control as the base's generic argument. The constructor passes the entity name to the base and
' then registers the full command set unconditionally. The selection-list variant, by contrast,
' makes that set optional.
Option Strict On
Option Explicit On

Imports DeKlarit.Resources
Imports NetAdvantage.SmartParts
Imports Deklarit.Practices.CompositeUI

Namespace WorkItems
Public Class aWeldEmployeeLinkWorkWithWorkItem
    Inherits Deklarit.Practices.CompositeUI.WorkItems.WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aWeldEmployeeLinkWorkWith)

#Region "Public Enumeration Definitions"
#End Region

#Region "Constructor"

    ''' <summary>
    ''' The view type is fixed by the base's generic argument rather than passed in, so this
    ''' constructor takes no parameters.
    ''' </summary>
    Public Sub New()
        ' The base call comes first, so Me.Site is read only after the base has run.
        MyBase.New("aWeldEmployeeLink")

        With Me.UICommandDefinitionContainer
            ' Tasks is added first with Me.Site as its parent, and the eight entries after it use
            ' Me.Site & ".Tasks" as theirs. Export and Relationships hang off Me.Site directly,
            ' and ExportExcel sits under the Export path. Print is bound to the Ctrl+P chord built
            ' from Keys.P Or Keys.Control.
            .Add( _
                New UICommandDefinition("Tasks", Resources.Tasks, Me.Site, True), _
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
    End Sub

#End Region

End Class
End Namespace

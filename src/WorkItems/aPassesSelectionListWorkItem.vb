' Sets up a selection list over aPasses records. The constructors chain down to the three-argument
' one, which gives the filtered and unfiltered views to the base. It then adds the CRUD, refresh,
' print and Excel-export commands only when the flag is True. The parameterless constructor builds
' a new aPassesWorkWith view for each instance and turns the commands on.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports DeKlarit.Resources
Imports NetAdvantage.SmartParts


Namespace WorkItems
#Region "aPassesSelectionListWorkItem"
Public Class aPassesSelectionListWorkItem
    Inherits SelectionListWorkItemBase

    Public Sub New()
        Me.New(New aPassesWorkWith, True)
    End Sub

    Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal addCRUDCommands As Boolean)
        ' The unfiltered view is left as Nothing for the base.
        Me.New(filteredView, Nothing, addCRUDCommands)
    End Sub

    Public Sub New(ByVal filteredView As System.Windows.Forms.Control, ByVal unfilteredView As System.Windows.Forms.Control, ByVal addCrudCommands As Boolean)
        MyBase.New(filteredView, unfilteredView)

        ' With False, nothing is added to the container here.
        If addCrudCommands Then

            ' A Relationships group entry is added, but no command in this array is placed under
            ' Site & ".Relationships", so the group has no children from this class.
            UICommandDefinitionContainer.Add(New UICommandDefinition() { _
                New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aPasses.Select;!aPasses.Update"), _
                New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Keys.Insert, "aPasses.Insert"), _
                New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aPasses.Update"), _
                New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Keys.Delete, "aPasses.Delete"), _
                New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aPasses.Insert"), _
                New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Keys.F5, "aPasses.Select"), _
                New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Keys.F6, "aPasses.Select"), _
                New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Keys.P Or Keys.Control, "aPasses.Select"), _
                New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None), _
                New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aPasses.Select"), _
                New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None) _
            })

        End If

    End Sub

End Class
#End Region
End Namespace

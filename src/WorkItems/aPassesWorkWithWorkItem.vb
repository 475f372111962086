' Registers the commands for a work-with view over aPasses records. The constructor passes the
' entity name to the generic base, then adds a Tasks group with view, insert, update, delete,
' copy, refresh, load-all and print commands, and an Export group holding Excel export. It also
' adds an empty Relationships group.
Imports System.Windows.Forms
Imports DeKlarit.Resources
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.SmartParts


Namespace WorkItems

#Region "aPassesWorkWithWorkItem"
Public Class aPassesWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of aPassesWorkWith)

    Public Sub New()
        ' Site becomes available from the base once this call has run, and the command paths below
        ' are built from it.
        MyBase.New("aPasses")

        ' Insert and Copy share the "aPasses.Insert" permission, and View pairs Select with a
        ' "!"-prefixed Update entry. The Relationships group is added even though no command here
        ' uses Site & ".Relationships" as its parent.
        UICommandDefinitionContainer.Add(New UICommandDefinition() { _
            New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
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
    End Sub


End Class
#End Region
End Namespace

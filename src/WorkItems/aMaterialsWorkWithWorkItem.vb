' Sets up the command set for the aMaterials browse screen. The constructor hands the entity name
' to the base class, then adds a single array of command definitions: a Tasks group with the
' record commands, an Export group with an Excel export, and a Relationships group with a link to
' aJobs. Each command names the permission it needs. Each child is placed by adding ".Tasks",
' ".Export" or ".Relationships" to Site, so those suffixes must match the group names "Tasks",
' "Export" and "Relationships".
Option Strict On
Option Explicit On

Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports NetAdvantage.SmartParts
Namespace WorkItems


    ''' <summary>
    ''' The base class is typed on aMaterialsWorkWith, and all setup happens in the constructor. No
    ''' members are overridden.
    ''' </summary>
    Public Class aMaterialsWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of aMaterialsWorkWith)
        ''' <summary>
        ''' Copy is gated by aMaterials.Insert, since a copy ends up as an insert, and not by a
        ''' permission of its own. View lists aMaterials.Select together with the negated
        ''' !aMaterials.Update.
        ''' </summary>
        Public Sub New()
            ' The same "aMaterials" prefix appears in every permission string below except the
            ' aJobs link, which checks aJobs.Select.
            MyBase.New("aMaterials")
            'Tasks Related
            Me.UICommandDefinitionContainer.Add(New UICommandDefinition() { _
            New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
            New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, _
                           Nothing, "aMaterials.Select;!aMaterials.Update"), _
                New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, Windows.Forms.Keys.Insert, "aMaterials.Insert"), _
                New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aMaterials.Update"), _
                New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, Windows.Forms.Keys.Delete, "aMaterials.Delete"), _
                New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aMaterials.Insert"), _
                New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, Windows.Forms.Keys.F5, "aMaterials.Select"), _
                New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, Windows.Forms.Keys.F6, "aMaterials.Select"), _
                New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, Windows.Forms.Keys.Control Or Windows.Forms.Keys.P, "aMaterials.Select"), _
                New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None), _
                New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aMaterials.Select"), _
                New UICommandDefinition("aJobs", "aJobs", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aJobs.Select"), _
                New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None) _
                })
        End Sub

    End Class

End Namespace

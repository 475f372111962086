' Builds the work-with work item for construction codes on the generic base bound to the
' aConstructionCodesWorkWith smart part, passing the entity name to the base. The constructor then
' registers the command menu: a Tasks group entry at Me.Site, and task commands placed under the
' Me.Site & ".Tasks" path. Export and relationship commands follow the same pattern, with
' ExportExcel under .Export and aJobs under .Relationships.
Imports System.Windows.Forms
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems

Namespace WorkItems
Public Class aConstructionCodesWorkWithWorkItem
    Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aConstructionCodesWorkWith)

    Public Sub New()
        MyBase.New("aConstructionCodes")
        ' A permission string gates each entry. Copy shares Insert's permission. Refresh, FillAll,
        ' Print and ExportExcel require Select. View names Select together with a '!'-prefixed
        ' Update. Keys.Control Or Keys.P yields Ctrl+P, and the operand order does not change the
        ' combined value. The aJobs entry is gated by aJobs.Select, not by a construction-code
        ' permission. The Tasks entry uses the four-argument overload with a single True flag,
        ' unlike the Export and Relationships groups.
        Me.UICommandDefinitionContainer.Add(New UICommandDefinition() _
                                               {New UICommandDefinition("Tasks", Resources.Tasks, Me.Site, True), _
                                                New UICommandDefinition("View", Resources.toolDisplay, Me.Site & ".Tasks", Resources.toolView, Nothing, "aConstructionCodes.Select;!aConstructionCodes.Update"), _
                                                New UICommandDefinition("Insert", Resources.toolInsert, Me.Site & ".Tasks", Resources.toolNew, Keys.Insert, "aConstructionCodes.Insert"), _
                                                New UICommandDefinition("Update", Resources.toolUpdate, Me.Site & ".Tasks", Resources.toolEdit, Nothing, "aConstructionCodes.Update"), _
                                                New UICommandDefinition("Delete", Resources.toolDelete, Me.Site & ".Tasks", Resources.toolDelete, Keys.Delete, "aConstructionCodes.Delete"), _
                                                New UICommandDefinition("Copy", Resources.toolCopy, Me.Site & ".Tasks", Resources.toolCopy, Nothing, "aConstructionCodes.Insert"), _
                                                New UICommandDefinition("Refresh", Resources.toolRefresh, Me.Site & ".Tasks", Resources.toolRefresh, Keys.F5, "aConstructionCodes.Select"), _
                                                New UICommandDefinition("FillAll", Resources.toolLoadAll, Me.Site & ".Tasks", Resources.toolLoadAll, Keys.F6, "aConstructionCodes.Select"), _
                                                New UICommandDefinition("Print", Resources.toolPrint, Me.Site & ".Tasks", Resources.toolPrint, Keys.Control Or Keys.P, "aConstructionCodes.Select"), _
                                                New UICommandDefinition("Export", Resources.toolExport, Me.Site, False, True), _
                                                New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Me.Site & ".Export", Resources.toolExcel, Nothing, "aConstructionCodes.Select"), _
                                                New UICommandDefinition("aJobs", "aJobs", Me.Site & ".Relationships", Resources.toolRelations, Nothing, "aJobs.Select"), _
                                                New UICommandDefinition("Relationships", Resources.toolRelations, Me.Site, False, True)
                                                })

    End Sub

End Class
End Namespace

' Builds the work-with work item for aWelds, with the base typed on the aWeldsWorkWith control and
' given the entity name. The constructor always registers the full list command set: a Tasks entry
' on Site with the record commands under it, and an Export group. It also adds a Relationships
' group that holds one related-table command each for aNDTRequest, aWeldEmployeeLink and
' aWeldTests.
Option Explicit On
Option Strict On

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Constants
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports NetAdvantage.SmartParts
Imports Deklarit.Resources

Namespace WorkItems
    ''' <summary>
    ''' The aWelds form work item opens related records from a single record, while this list
    ''' reaches the same three tables through RelatedTable commands.
    ''' </summary>
    Public Class aWeldsWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of aWeldsWorkWith)

        ''' <summary>
        ''' The related-table commands sit under Site plus ".Relationships", and each depends on the
        ''' Select operation of its own table, such as aNDTRequest.Select, not on an aWelds
        ''' operation. View needs aWelds.Select together with !aWelds.Update, and Copy shares the
        ''' Insert string. The shortcuts are Insert, Delete, F5, F6 and Ctrl+P.
        ''' </summary>
        Public Sub New()
            ' The name given here is the prefix of each aWelds operation string in the definitions
            ' that follow.
            MyBase.New("aWelds")

            'UICommandDefinition [Enabling Expression] can be a comma separated list of expressions 
            '[Enabling Expression] strings can be prepended with "!" to indicate form state incompatibility 
            '[Active Document Selector Expression] can be a comma separated list of expressions 
            'Selector expression strings can be prepended with "!" to indicate form state incompatibility

            UICommandDefinitionContainer.Add(New UICommandDefinition() { _
                New UICommandDefinition("Tasks", Resources.Tasks, Site, True), _
                New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", _
                    DeklaritCommands.View, _
                    Nothing, "aWelds.Select;!aWelds.Update"), _
                New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", _
                    DeklaritCommands.Insert, _
                    Keys.Insert, "aWelds.Insert"), _
                New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", _
                    DeklaritCommands.Update, _
                    Nothing, "aWelds.Update"), _
                New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", _
                    DeklaritCommands.Delete, _
                    Keys.Delete, "aWelds.Delete"), _
                New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", _
                    DeklaritCommands.Copy, _
                    Nothing, "aWelds.Insert"), _
                New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", _
                    DeklaritCommands.ReLoad, _
                    Keys.F5, "aWelds.Select"), _
                New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", _
                    DeklaritCommands.FillAll, _
                    Keys.F6, "aWelds.Select"), _
                New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", _
                    DeklaritCommands.Print, _
                    Keys.Control Or Keys.P, "aWelds.Select"), _
                New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None), _
                New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", _
                    DeklaritCommands.ExportToExcel, _
                    Nothing, "aWelds.Select"), _
                New UICommandDefinition("aNDTRequest", "aNDTRequest", Site & ".Relationships", _
                    DeklaritCommands.RelatedTable, _
                    Nothing, "aNDTRequest.Select"), _
                New UICommandDefinition("aWeldEmployeeLink", "aWeldEmployeeLink", Site & ".Relationships", _
                    DeklaritCommands.RelatedTable, _
                    Nothing, "aWeldEmployeeLink.Select"), _
                New UICommandDefinition("aWeldTests", "aWeldTests", Site & ".Relationships", _
                    DeklaritCommands.RelatedTable, _
                    Nothing, "aWeldTests.Select"), _
                New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None)})
        End Sub

    End Class
End Namespace

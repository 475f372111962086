' Builds the list view used to pick aJobs records and, when asked, fills its command container
' with task, export and relationship commands. Every constructor leads into the three-argument
' one. That one hands the views to the base class and then, only if the flag is set, adds one
' array of command definitions. Each definition pairs a command name and caption with a dotted
' site path, a command kind, an optional shortcut key and a permission string. The Export and
' Relationships entries have no command kind or permission, and their names match the '.Export'
' and '.Relationships' suffixes that other entries are placed under.
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems
    ''' <summary>
    ''' Selection-list work item for aJobs; it declares only constructors, and its commands are set
    ''' up entirely at construction time.
    ''' </summary>
    Public Class aJobsSelectionListWorkItem
        Inherits SelectionListWorkItemBase


#Region " Constructors "

        ''' <summary>
        ''' Default form: creates a new aJobsWorkWith control as the filtered view and turns the
        ''' commands on, so a plain New gives the full command set.
        ''' </summary>
        Public Sub New()
            Me.New(New NetAdvantage.SmartParts.aJobsWorkWith, True)
        End Sub

        ''' <summary>
        ''' Keeps the caller's control as the filtered view, passes Nothing for the unfiltered view
        ''' and forwards the flag unchanged.
        ''' </summary>
        Public Sub New(ByVal filteredView As Control, ByVal addCRUDCommands As Boolean)
            Me.New(filteredView, Nothing, addCRUDCommands)
        End Sub

        Public Sub New(ByVal filteredView As Control, ByVal unfilteredView As Control, ByVal addCrudCommands As Boolean)
            ' Both views go to the base constructor first; Site is read in the array below only
            ' after this call has returned.
            MyBase.New(filteredView, unfilteredView)
            ' With False the container is left as the base class built it, and this class adds
            ' nothing.
            If addCrudCommands Then
                ' Added as a single array in one call. Copy is checked against aJobs.Insert rather
                ' than a permission of its own, and Refresh, FillAll, Print and ExportExcel all
                ' check only aJobs.Select. Keys.Control Or Keys.P combines the modifier flag with
                ' the key to give Ctrl+P. Each of the 17 related-table entries uses the table name
                ' as both command name and caption and checks that table's own Select permission,
                ' e.g. 'aSpools' checks 'aSpools.Select'.
                UICommandDefinitionContainer.Add(New UICommandDefinition() {
                    New UICommandDefinition("View", Resources.toolDisplay, Site & ".Tasks", DeklaritCommands.View, Nothing, "aJobs.Select;!aJobs.Update"), 'Verifies Select permission and that View is restricted
                    New UICommandDefinition("Insert", Resources.toolInsert, Site & ".Tasks", DeklaritCommands.Insert, System.Windows.Forms.Keys.Insert, "aJobs.Insert"),
                    New UICommandDefinition("Update", Resources.toolUpdate, Site & ".Tasks", DeklaritCommands.Update, Nothing, "aJobs.Update"),
                    New UICommandDefinition("Delete", Resources.toolDelete, Site & ".Tasks", DeklaritCommands.Delete, System.Windows.Forms.Keys.Delete, "aJobs.Delete"),
                    New UICommandDefinition("Copy", Resources.toolCopy, Site & ".Tasks", DeklaritCommands.Copy, Nothing, "aJobs.Insert"),
                    New UICommandDefinition("Refresh", Resources.toolRefresh, Site & ".Tasks", DeklaritCommands.ReLoad, System.Windows.Forms.Keys.F5, "aJobs.Select"),
                    New UICommandDefinition("FillAll", Resources.toolLoadAll, Site & ".Tasks", DeklaritCommands.FillAll, System.Windows.Forms.Keys.F6, "aJobs.Select"),
                    New UICommandDefinition("Print", Resources.toolPrint, Site & ".Tasks", DeklaritCommands.Print, System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P, "aJobs.Select"),
                    New UICommandDefinition("Export", Resources.toolExport, Site, False, True, DeklaritMode.None),
                    New UICommandDefinition("ExportExcel", Resources.toolExportExcel, Site & ".Export", DeklaritCommands.ExportToExcel, Nothing, "aJobs.Select"),
                    New UICommandDefinition("aClientSupply", "aClientSupply", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aClientSupply.Select"),
                    New UICommandDefinition("aHydroHours", "aHydroHours", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aHydroHours.Select"),
                    New UICommandDefinition("aHydroSummary", "aHydroSummary", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aHydroSummary.Select"),
                    New UICommandDefinition("aJobParts", "aJobParts", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aJobParts.Select"),
                    New UICommandDefinition("aJobTests", "aJobTests", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aJobTests.Select"),
                    New UICommandDefinition("aOrderJobs", "aOrderJobs", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aOrderJobs.Select"),
                    New UICommandDefinition("aQuoteMaterials", "aQuoteMaterials", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aQuoteMaterials.Select"),
                    New UICommandDefinition("aQuotePrices", "aQuotePrices", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aQuotePrices.Select"),
                    New UICommandDefinition("aQuotes", "aQuotes", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aQuotes.Select"),
                    New UICommandDefinition("aQuoteSummary", "aQuoteSummary", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aQuoteSummary.Select"),
                    New UICommandDefinition("aSpools", "aSpools", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aSpools.Select"),
                    New UICommandDefinition("aTraceability", "aTraceability", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aTraceability.Select"),
                    New UICommandDefinition("aVariationMaterials", "aVariationMaterials", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aVariationMaterials.Select"),
                    New UICommandDefinition("aVariations", "aVariations", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aVariations.Select"),
                    New UICommandDefinition("aVariationsSummary", "aVariationsSummary", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aVariationsSummary.Select"),
                    New UICommandDefinition("aWorkHours", "aWorkHours", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aWorkHours.Select"),
                    New UICommandDefinition("aWorkSummary", "aWorkSummary", Site & ".Relationships", DeklaritCommands.RelatedTable, Nothing, "aWorkSummary.Select"),
                    New UICommandDefinition("Relationships", Resources.toolRelations, Site, False, True, DeklaritMode.None)
                })
            End If
        End Sub
#End Region

    End Class
End Namespace

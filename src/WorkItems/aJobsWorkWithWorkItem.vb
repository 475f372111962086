' Defines the work-with screen for aJobs, built on a generic base class typed to the aJobsWorkWith
' control. Its only constructor passes the key 'aJobs' to the base class. It then registers, in
' one array, a Tasks entry followed by the same task, export and relationship commands the
' selection list adds, with identical permission strings and shortcut keys.
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports Deklarit.Resources

Namespace WorkItems
    ''' <summary>
    ''' The type argument is the aJobsWorkWith control, the same control the selection list creates
    ''' as its default filtered view.
    ''' </summary>
    Public Class aJobsWorkWithWorkItem
        Inherits WorkWithWorkItemBase(Of NetAdvantage.SmartParts.aJobsWorkWith)


#Region "Constructors"
        ''' <summary>
        ''' Takes no parameters, so the command set is always added, unlike the selection list,
        ''' where a flag decides. The 'Tasks' entry comes first in the array and uses the
        ''' four-argument form with Site and True. Its name matches the '.Tasks' suffix under which
        ''' View, Insert, Update, Delete, Copy, Refresh, FillAll and Print are placed.
        ''' </summary>
        Public Sub New()
            ' Runs before anything else in the constructor. 'aJobs' is the same prefix that this
            ' screen's own permission strings use, such as 'aJobs.Insert', and Site is read in the
            ' array below only after this call returns.
            MyBase.New("aJobs")
            'Initializes the site UICommands
            UICommandDefinitionContainer.Add(New UICommandDefinition() {
                New UICommandDefinition("Tasks", Resources.Tasks, Site, True),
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
        End Sub

#End Region
    End Class
End Namespace

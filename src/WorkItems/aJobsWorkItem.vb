' Sets up the aJobs edit form: it supplies a fresh typed data set and, on initialization,
' registers the form under the key 'aJobs' and attaches its commands. OnInitialized must add the
' dictionary entry first, because the aJobs property, every later command registration and
' RootForm all read that same entry. After the standard form commands, each of 17 related tables
' gets a pair of commands. One sits under the '.New' path and is checked against the table's
' Insert permission, the other sits under '.View' and is checked against its Select permission.
' The base OnInitialized runs last, once all of these are registered.
Imports Deklarit.Practices.CompositeUI.WorkItems
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Constants
Namespace WorkItems
    ''' <summary>
    ''' Form work item whose root form is the single 'aJobs' entry it registers in its form
    ''' dictionary.
    ''' </summary>
    Public Class aJobsWorkItem
        Inherits FormWorkItemBase

        ''' <summary>
        ''' Creates a new aJobsDataSet on every call; nothing is cached here, so each caller gets
        ''' its own instance.
        ''' </summary>
        Public Overrides Function CreateDataSet() As System.Data.DataSet
            'one dataset by workItem and by database if it has more than one
            Return New ValtatiaGeneric.aJobsDataSet
        End Function

        ''' <summary>
        ''' The 'aJobs' entry is added only in this method, so aJobs and RootForm can only return it
        ''' once this has run.
        ''' </summary>
        Protected Overrides Sub OnInitialized()
            'Begin original event
            'Create new instance of SmartPart (UserControl) UserControl class name is aJobsFormUserControl
            m_FormDefinitionDictionary.Add("aJobs", New FormDefinition(Me, New SmartParts.aJobsFormUserControl(), StringResources.aJobsName, StringResources.aJobsDescription, "NetAdvantage"))

            ' insert site UICommands for any contained forms
            aJobs.UICommandDefinitionContainer.Add(StandardCommandDefinitions.GetFormCommands(aJobs.Site))

            'Site UICommands for the aJobs
            Dim UIC As UICommandDefinition = Nothing
#Region "aClientSupply Commands"
            ' This pattern repeats for every related table. The command name is 'New' plus the
            ' table name, e.g. 'NewaClientSupply', it is placed under aJobs.Site & '.New', and the
            ' caption is the bare table name. Both commands of a pair use
            ' NewRelatedDataUserControl with DeklaritMode.Update, so they differ only in name,
            ' site path and permission.
            UIC = New UICommandDefinition("NewaClientSupply", "aClientSupply", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            ' This constructor call ends with a mode rather than a permission string, so the
            ' permission is set on the property afterwards; New is checked against the related
            ' table's Insert permission.
            UIC.PermissionName = "aClientSupply.Insert"
            ' The definition is added before UIC is reassigned, and each New creates a separate
            ' object, so reusing the variable leaves earlier entries in the container unchanged.
            aJobs.UICommandDefinitionContainer.Add(UIC)
            ' View variant: same caption, command kind and mode as New, placed under the '.View'
            ' path.
            UIC = New UICommandDefinition("ViewaClientSupply", "aClientSupply", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            ' Checked against the related table's Select permission, where the New command above
            ' is checked against Insert.
            UIC.PermissionName = "aClientSupply.Select"
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region
#Region "aHydroHours Commands"
            ' Same pair for aHydroHours. The table name appears in all six strings of a pair (two
            ' names, two captions, two permissions), so renaming a table means changing each of
            ' them.
            UIC = New UICommandDefinition("NewaHydroHours", "aHydroHours", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aHydroHours.Insert"
            aJobs.UICommandDefinitionContainer.Add(UIC)
            UIC = New UICommandDefinition("ViewaHydroHours", "aHydroHours", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aHydroHours.Select"
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region
#Region "aHydroSummary Commands"
            UIC = New UICommandDefinition("NewaHydroSummary", "aHydroSummary", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aHydroSummary.Insert"
            aJobs.UICommandDefinitionContainer.Add(UIC)
            UIC = New UICommandDefinition("ViewaHydroSummary", "aHydroSummary", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aHydroSummary.Select"
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region
#Region "aJobParts Commands"
            UIC = New UICommandDefinition("NewaJobParts", "aJobParts", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aJobParts.Insert"
            aJobs.UICommandDefinitionContainer.Add(UIC)
            UIC = New UICommandDefinition("ViewaJobParts", "aJobParts", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aJobParts.Select"
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region
#Region "aJobTests Commands"
            UIC = New UICommandDefinition("NewaJobTests", "aJobTests", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aJobTests.Insert"
            aJobs.UICommandDefinitionContainer.Add(UIC)
            UIC = New UICommandDefinition("ViewaJobTests", "aJobTests", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aJobTests.Select"
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region
#Region "aOrderJobs Commands"
            UIC = New UICommandDefinition("NewaOrderJobs", "aOrderJobs", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aOrderJobs.Insert"
            aJobs.UICommandDefinitionContainer.Add(UIC)
            UIC = New UICommandDefinition("ViewaOrderJobs", "aOrderJobs", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aOrderJobs.Select"
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region
#Region "aQuoteMaterials Commands"
            UIC = New UICommandDefinition("NewaQuoteMaterials", "aQuoteMaterials", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aQuoteMaterials.Insert"
            aJobs.UICommandDefinitionContainer.Add(UIC)
            UIC = New UICommandDefinition("ViewaQuoteMaterials", "aQuoteMaterials", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aQuoteMaterials.Select"
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region
#Region "aQuotePrices Commands"
            UIC = New UICommandDefinition("NewaQuotePrices", "aQuotePrices", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aQuotePrices.Insert"
            aJobs.UICommandDefinitionContainer.Add(UIC)
            UIC = New UICommandDefinition("ViewaQuotePrices", "aQuotePrices", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aQuotePrices.Select"
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region
#Region "aQuotes Commands"
            UIC = New UICommandDefinition("NewaQuotes", "aQuotes", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aQuotes.Insert"
            aJobs.UICommandDefinitionContainer.Add(UIC)
            UIC = New UICommandDefinition("ViewaQuotes", "aQuotes", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aQuotes.Select"
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region
#Region "aQuoteSummary Commands"
            UIC = New UICommandDefinition("NewaQuoteSummary", "aQuoteSummary", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aQuoteSummary.Insert"
            aJobs.UICommandDefinitionContainer.Add(UIC)
            UIC = New UICommandDefinition("ViewaQuoteSummary", "aQuoteSummary", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aQuoteSummary.Select"
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region
#Region "aSpools Commands"
            UIC = New UICommandDefinition("NewaSpools", "aSpools", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aSpools.Insert"
            aJobs.UICommandDefinitionContainer.Add(UIC)
            UIC = New UICommandDefinition("ViewaSpools", "aSpools", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aSpools.Select"
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region
#Region "aTraceability Commands"
            UIC = New UICommandDefinition("NewaTraceability", "aTraceability", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aTraceability.Insert"
            aJobs.UICommandDefinitionContainer.Add(UIC)
            UIC = New UICommandDefinition("ViewaTraceability", "aTraceability", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aTraceability.Select"
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region
#Region "aVariationMaterials Commands"
            UIC = New UICommandDefinition("NewaVariationMaterials", "aVariationMaterials", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aVariationMaterials.Insert"
            aJobs.UICommandDefinitionContainer.Add(UIC)
            UIC = New UICommandDefinition("ViewaVariationMaterials", "aVariationMaterials", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aVariationMaterials.Select"
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region
#Region "aVariations Commands"
            UIC = New UICommandDefinition("NewaVariations", "aVariations", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aVariations.Insert"
            aJobs.UICommandDefinitionContainer.Add(UIC)
            UIC = New UICommandDefinition("ViewaVariations", "aVariations", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aVariations.Select"
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region
#Region "aVariationsSummary Commands"
            UIC = New UICommandDefinition("NewaVariationsSummary", "aVariationsSummary", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aVariationsSummary.Insert"
            aJobs.UICommandDefinitionContainer.Add(UIC)
            UIC = New UICommandDefinition("ViewaVariationsSummary", "aVariationsSummary", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aVariationsSummary.Select"
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region
#Region "aWorkHours Commands"
            UIC = New UICommandDefinition("NewaWorkHours", "aWorkHours", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aWorkHours.Insert"
            aJobs.UICommandDefinitionContainer.Add(UIC)
            UIC = New UICommandDefinition("ViewaWorkHours", "aWorkHours", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aWorkHours.Select"
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region
#Region "aWorkSummary Commands"
            ' Last pair. The 17 tables handled here are the same 17 that both list work items add
            ' as Relationships commands, so a table added or removed in one place has its
            ' counterparts in the other two.
            UIC = New UICommandDefinition("NewaWorkSummary", "aWorkSummary", aJobs.Site & ".New", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aWorkSummary.Insert"
            aJobs.UICommandDefinitionContainer.Add(UIC)
            UIC = New UICommandDefinition("ViewaWorkSummary", "aWorkSummary", aJobs.Site & ".View", DeklaritCommands.NewRelatedDataUserControl, Nothing, DeklaritMode.Update)
            UIC.PermissionName = "aWorkSummary.Select"
            ' After this last Add the base initialization runs, with the standard form commands
            ' and all 34 related-table commands already in the container.
            aJobs.UICommandDefinitionContainer.Add(UIC)
#End Region

            'End original event
            MyBase.OnInitialized()
        End Sub


        ''' <summary>
        ''' Each read looks up 'aJobs' in the form dictionary, so the result is whatever
        ''' OnInitialized stored under that key.
        ''' </summary>
        Public ReadOnly Property aJobs() As FormDefinition
            Get
                ' This key must match the string used in OnInitialized exactly, or the lookup does
                ' not find the registered form.
                Return m_FormDefinitionDictionary("aJobs")
            End Get
        End Property
        ''' <summary>
        ''' Required form definition to identify the parent form of the module
        ''' </summary>
        Public Overrides ReadOnly Property RootForm() As Deklarit.Practices.CompositeUI.WorkItems.FormDefinition
            Get
                ' Returns the same object as aJobs, so the root form is the definition whose
                ' commands OnInitialized set up.
                Return aJobs
            End Get
        End Property

    End Class
End Namespace

' Opens screens in response to named UI commands. Each handler in this part of MainController is
' bound by a CommandHandler attribute to one command name. When that command fires, the handler
' looks up a child work item of a matching type under a fixed ID in the controller's
' WorkItem.Items collection, and creates and registers one with AddNew if none is there yet. Later
' firings of the same command therefore reuse that instance instead of building another. Either
' way the handler then calls Show on the work item, passing the workspace it resolves under the
' name "main".
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands

Imports DeKlarit.Resources
Imports NetAdvantage.WorkItems

Imports SmartParts
Imports System.Drawing
Imports DeKlarit.Resources.ResourcesManager
Partial Public Class MainController

    Inherits Controller

#Region " Command Handlers "

    ''' <summary>
    ''' The attribute's string must equal the name of the command raised by the menu or toolbar
    ''' element. The framework attaches this method to that command when the controller is built
    ''' into its WorkItem, so a misspelt name leaves the command without this handler.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aQuoteSummaryCommand")> _
    Public Sub aQuoteSummaryCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' Get returns Nothing when no item is registered under this ID, which is the case the
        ' first time the command fires. The ID string is the key that lets every later call find
        ' the same work item.
        Dim aQuoteSummaryWorkItem As aQuoteSummaryWorkWithWorkItem = WorkItem.Items.Get(Of aQuoteSummaryWorkWithWorkItem)("ValtatiaGeneric.aQuoteSummary")
        ' Lazy creation keeps one work item per ID for the life of the parent WorkItem's Items
        ' collection.
        If aQuoteSummaryWorkItem Is Nothing Then
            ' AddNew builds the work item through the framework and registers it under the same ID
            ' the Get above used. If the two strings ever differed, Get would keep failing and
            ' each firing would add yet another instance.
            aQuoteSummaryWorkItem = WorkItem.Items.AddNew(Of aQuoteSummaryWorkWithWorkItem)("ValtatiaGeneric.aQuoteSummary")
        End If
        ' Show runs on both paths, new and reused alike. The workspace is looked up by the name
        ' "main" on the child work item itself, not on this controller.
        aQuoteSummaryWorkItem.Show(aQuoteSummaryWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Same lookup-or-create pattern keyed on "ValtatiaGeneric.aQuoteTemplates". The command name
    ''' is that key with a "Command" suffix, a convention every handler here follows.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aQuoteTemplatesCommand")> _
    Public Sub aQuoteTemplatesCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' The type argument of Get names the class expected under this ID; it must match the type
        ' passed to AddNew below, or the lookup and the creation disagree.
        Dim aQuoteTemplatesWorkItem As aQuoteTemplatesWorkWithWorkItem = WorkItem.Items.Get(Of aQuoteTemplatesWorkWithWorkItem)("ValtatiaGeneric.aQuoteTemplates")
        If aQuoteTemplatesWorkItem Is Nothing Then
            aQuoteTemplatesWorkItem = WorkItem.Items.AddNew(Of aQuoteTemplatesWorkWithWorkItem)("ValtatiaGeneric.aQuoteTemplates")
        End If
        aQuoteTemplatesWorkItem.Show(aQuoteTemplatesWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.aReceivedOrder"; this is independent of the quote handlers, since
    ''' each ID gets its own cached work item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aReceivedOrderCommand")> _
    Public Sub aReceivedOrderCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim aReceivedOrderWorkItem As aReceivedOrderWorkWithWorkItem = WorkItem.Items.Get(Of aReceivedOrderWorkWithWorkItem)("ValtatiaGeneric.aReceivedOrder")
        If aReceivedOrderWorkItem Is Nothing Then
            aReceivedOrderWorkItem = WorkItem.Items.AddNew(Of aReceivedOrderWorkWithWorkItem)("ValtatiaGeneric.aReceivedOrder")
        End If
        aReceivedOrderWorkItem.Show(aReceivedOrderWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.aSpools"; the work item type, both ID strings and the local
    ''' variable all carry the same stem, so renaming means changing all of them together.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aSpoolsCommand")> _
    Public Sub aSpoolsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim aSpoolsWorkItem As aSpoolsWorkWithWorkItem = WorkItem.Items.Get(Of aSpoolsWorkWithWorkItem)("ValtatiaGeneric.aSpools")
        If aSpoolsWorkItem Is Nothing Then
            aSpoolsWorkItem = WorkItem.Items.AddNew(Of aSpoolsWorkWithWorkItem)("ValtatiaGeneric.aSpools")
        End If
        aSpoolsWorkItem.Show(aSpoolsWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' "ValtatiaGeneric.aSpoolTests" shares a prefix with the aSpools key, but IDs are compared
    ''' whole, so the two screens never reuse each other's work item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aSpoolTestsCommand")> _
    Public Sub aSpoolTestsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim aSpoolTestsWorkItem As aSpoolTestsWorkWithWorkItem = WorkItem.Items.Get(Of aSpoolTestsWorkWithWorkItem)("ValtatiaGeneric.aSpoolTests")
        If aSpoolTestsWorkItem Is Nothing Then
            aSpoolTestsWorkItem = WorkItem.Items.AddNew(Of aSpoolTestsWorkWithWorkItem)("ValtatiaGeneric.aSpoolTests")
        End If
        aSpoolTestsWorkItem.Show(aSpoolTestsWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.aTests", distinct from aTestTypes and avwJobTests below, so each
    ''' of the three gets its own instance.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aTestsCommand")> _
    Public Sub aTestsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim aTestsWorkItem As aTestsWorkWithWorkItem = WorkItem.Items.Get(Of aTestsWorkWithWorkItem)("ValtatiaGeneric.aTests")
        If aTestsWorkItem Is Nothing Then
            aTestsWorkItem = WorkItem.Items.AddNew(Of aTestsWorkWithWorkItem)("ValtatiaGeneric.aTests")
        End If
        aTestsWorkItem.Show(aTestsWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Trace for "ValtatiaGeneric.aTestTypes": on the first firing Get returns Nothing, AddNew
    ''' registers a new item and Show runs. On the second, Get finds that item, the If is skipped
    ''' and Show runs again on the same instance.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aTestTypesCommand")> _
    Public Sub aTestTypesCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim aTestTypesWorkItem As aTestTypesWorkWithWorkItem = WorkItem.Items.Get(Of aTestTypesWorkWithWorkItem)("ValtatiaGeneric.aTestTypes")
        If aTestTypesWorkItem Is Nothing Then
            aTestTypesWorkItem = WorkItem.Items.AddNew(Of aTestTypesWorkWithWorkItem)("ValtatiaGeneric.aTestTypes")
        End If
        aTestTypesWorkItem.Show(aTestTypesWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.aTraceability"; as in every handler here, nothing is removed from
    ''' Items, so the instance stays registered after the first use.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aTraceabilityCommand")> _
    Public Sub aTraceabilityCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim aTraceabilityWorkItem As aTraceabilityWorkWithWorkItem = WorkItem.Items.Get(Of aTraceabilityWorkWithWorkItem)("ValtatiaGeneric.aTraceability")
        If aTraceabilityWorkItem Is Nothing Then
            aTraceabilityWorkItem = WorkItem.Items.AddNew(Of aTraceabilityWorkWithWorkItem)("ValtatiaGeneric.aTraceability")
        End If
        aTraceabilityWorkItem.Show(aTraceabilityWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.aVariationMaterials", separate from the avwMaterials key further
    ''' down even though both stems mention materials.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aVariationMaterialsCommand")> _
    Public Sub aVariationMaterialsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim aVariationMaterialsWorkItem As aVariationMaterialsWorkWithWorkItem = WorkItem.Items.Get(Of aVariationMaterialsWorkWithWorkItem)("ValtatiaGeneric.aVariationMaterials")
        If aVariationMaterialsWorkItem Is Nothing Then
            aVariationMaterialsWorkItem = WorkItem.Items.AddNew(Of aVariationMaterialsWorkWithWorkItem)("ValtatiaGeneric.aVariationMaterials")
        End If
        aVariationMaterialsWorkItem.Show(aVariationMaterialsWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' "ValtatiaGeneric.aVariations" and the summary key below are different IDs, so opening one
    ''' never creates or reuses the other.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aVariationsCommand")> _
    Public Sub aVariationsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim aVariationsWorkItem As aVariationsWorkWithWorkItem = WorkItem.Items.Get(Of aVariationsWorkWithWorkItem)("ValtatiaGeneric.aVariations")
        If aVariationsWorkItem Is Nothing Then
            aVariationsWorkItem = WorkItem.Items.AddNew(Of aVariationsWorkWithWorkItem)("ValtatiaGeneric.aVariations")
        End If
        aVariationsWorkItem.Show(aVariationsWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.aVariationsSummary"; the Nothing check is what keeps a repeated
    ''' command from registering a duplicate under this ID.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aVariationsSummaryCommand")> _
    Public Sub aVariationsSummaryCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim aVariationsSummaryWorkItem As aVariationsSummaryWorkWithWorkItem = WorkItem.Items.Get(Of aVariationsSummaryWorkWithWorkItem)("ValtatiaGeneric.aVariationsSummary")
        If aVariationsSummaryWorkItem Is Nothing Then
            aVariationsSummaryWorkItem = WorkItem.Items.AddNew(Of aVariationsSummaryWorkWithWorkItem)("ValtatiaGeneric.aVariationsSummary")
        End If
        aVariationsSummaryWorkItem.Show(aVariationsSummaryWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' One of three employee-procedure handlers whose keys differ only in their stems: avwc1, avwc
    ''' and avw. Each stem is its own ID with its own work item type.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwc1EmployeeProceduresCommand")> _
    Public Sub avwc1EmployeeProceduresCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwc1EmployeeProceduresWorkItem As avwc1EmployeeProceduresWorkWithWorkItem = WorkItem.Items.Get(Of avwc1EmployeeProceduresWorkWithWorkItem)("ValtatiaGeneric.avwc1EmployeeProcedures")
        If avwc1EmployeeProceduresWorkItem Is Nothing Then
            avwc1EmployeeProceduresWorkItem = WorkItem.Items.AddNew(Of avwc1EmployeeProceduresWorkWithWorkItem)("ValtatiaGeneric.avwc1EmployeeProcedures")
        End If
        avwc1EmployeeProceduresWorkItem.Show(avwc1EmployeeProceduresWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.avwcEmployeeProcedures", which differs from the avwc1 key above by
    ''' a single character, so copying a block between these two needs care.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwcEmployeeProceduresCommand")> _
    Public Sub avwcEmployeeProceduresCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwcEmployeeProceduresWorkItem As avwcEmployeeProceduresWorkWithWorkItem = WorkItem.Items.Get(Of avwcEmployeeProceduresWorkWithWorkItem)("ValtatiaGeneric.avwcEmployeeProcedures")
        If avwcEmployeeProceduresWorkItem Is Nothing Then
            avwcEmployeeProceduresWorkItem = WorkItem.Items.AddNew(Of avwcEmployeeProceduresWorkWithWorkItem)("ValtatiaGeneric.avwcEmployeeProcedures")
        End If
        avwcEmployeeProceduresWorkItem.Show(avwcEmployeeProceduresWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.avwChargeType"; the lookup, creation and Show steps run in that
    ''' fixed order so that Show always receives a non-Nothing work item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwChargeTypeCommand")> _
    Public Sub avwChargeTypeCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwChargeTypeWorkItem As avwChargeTypeWorkWithWorkItem = WorkItem.Items.Get(Of avwChargeTypeWorkWithWorkItem)("ValtatiaGeneric.avwChargeType")
        If avwChargeTypeWorkItem Is Nothing Then
            avwChargeTypeWorkItem = WorkItem.Items.AddNew(Of avwChargeTypeWorkWithWorkItem)("ValtatiaGeneric.avwChargeType")
        End If
        avwChargeTypeWorkItem.Show(avwChargeTypeWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.avwClientSupply"; the handler returns nothing and relies only on
    ''' the Items collection for state between firings.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwClientSupplyCommand")> _
    Public Sub avwClientSupplyCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwClientSupplyWorkItem As avwClientSupplyWorkWithWorkItem = WorkItem.Items.Get(Of avwClientSupplyWorkWithWorkItem)("ValtatiaGeneric.avwClientSupply")
        If avwClientSupplyWorkItem Is Nothing Then
            avwClientSupplyWorkItem = WorkItem.Items.AddNew(Of avwClientSupplyWorkWithWorkItem)("ValtatiaGeneric.avwClientSupply")
        End If
        avwClientSupplyWorkItem.Show(avwClientSupplyWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.avwConstructionCodes"; the local variable exists only to carry the
    ''' found or new instance from the lookup to Show.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwConstructionCodesCommand")> _
    Public Sub avwConstructionCodesCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwConstructionCodesWorkItem As avwConstructionCodesWorkWithWorkItem = WorkItem.Items.Get(Of avwConstructionCodesWorkWithWorkItem)("ValtatiaGeneric.avwConstructionCodes")
        If avwConstructionCodesWorkItem Is Nothing Then
            avwConstructionCodesWorkItem = WorkItem.Items.AddNew(Of avwConstructionCodesWorkWithWorkItem)("ValtatiaGeneric.avwConstructionCodes")
        End If
        avwConstructionCodesWorkItem.Show(avwConstructionCodesWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.avwContactUser"; it follows the same reuse rule, with one
    ''' registered work item per ID.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwContactUserCommand")> _
    Public Sub avwContactUserCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwContactUserWorkItem As avwContactUserWorkWithWorkItem = WorkItem.Items.Get(Of avwContactUserWorkWithWorkItem)("ValtatiaGeneric.avwContactUser")
        If avwContactUserWorkItem Is Nothing Then
            avwContactUserWorkItem = WorkItem.Items.AddNew(Of avwContactUserWorkWithWorkItem)("ValtatiaGeneric.avwContactUser")
        End If
        avwContactUserWorkItem.Show(avwContactUserWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Third employee-procedure handler, keyed on "ValtatiaGeneric.avwEmployeeProcedures" with no
    ''' avwc prefix.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwEmployeeProceduresCommand")> _
    Public Sub avwEmployeeProceduresCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwEmployeeProceduresWorkItem As avwEmployeeProceduresWorkWithWorkItem = WorkItem.Items.Get(Of avwEmployeeProceduresWorkWithWorkItem)("ValtatiaGeneric.avwEmployeeProcedures")
        If avwEmployeeProceduresWorkItem Is Nothing Then
            avwEmployeeProceduresWorkItem = WorkItem.Items.AddNew(Of avwEmployeeProceduresWorkWithWorkItem)("ValtatiaGeneric.avwEmployeeProcedures")
        End If
        avwEmployeeProceduresWorkItem.Show(avwEmployeeProceduresWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.avwEquipment"; firing the command again after the first time only
    ''' repeats the Show call.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwEquipmentCommand")> _
    Public Sub avwEquipmentCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwEquipmentWorkItem As avwEquipmentWorkWithWorkItem = WorkItem.Items.Get(Of avwEquipmentWorkWithWorkItem)("ValtatiaGeneric.avwEquipment")
        If avwEquipmentWorkItem Is Nothing Then
            avwEquipmentWorkItem = WorkItem.Items.AddNew(Of avwEquipmentWorkWithWorkItem)("ValtatiaGeneric.avwEquipment")
        End If
        avwEquipmentWorkItem.Show(avwEquipmentWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' First of three hydro handlers, keyed on "ValtatiaGeneric.avwHydroHours".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwHydroHoursCommand")> _
    Public Sub avwHydroHoursCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwHydroHoursWorkItem As avwHydroHoursWorkWithWorkItem = WorkItem.Items.Get(Of avwHydroHoursWorkWithWorkItem)("ValtatiaGeneric.avwHydroHours")
        If avwHydroHoursWorkItem Is Nothing Then
            avwHydroHoursWorkItem = WorkItem.Items.AddNew(Of avwHydroHoursWorkWithWorkItem)("ValtatiaGeneric.avwHydroHours")
        End If
        avwHydroHoursWorkItem.Show(avwHydroHoursWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.avwHydroSummary"; the GetID handler below uses a longer key and so
    ''' gets a separate work item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwHydroSummaryCommand")> _
    Public Sub avwHydroSummaryCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwHydroSummaryWorkItem As avwHydroSummaryWorkWithWorkItem = WorkItem.Items.Get(Of avwHydroSummaryWorkWithWorkItem)("ValtatiaGeneric.avwHydroSummary")
        If avwHydroSummaryWorkItem Is Nothing Then
            avwHydroSummaryWorkItem = WorkItem.Items.AddNew(Of avwHydroSummaryWorkWithWorkItem)("ValtatiaGeneric.avwHydroSummary")
        End If
        avwHydroSummaryWorkItem.Show(avwHydroSummaryWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.avwHydroSummaryGetID"; its work item type,
    ''' avwHydroSummaryGetIDWorkWithWorkItem, is distinct from the summary's.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwHydroSummaryGetIDCommand")> _
    Public Sub avwHydroSummaryGetIDCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwHydroSummaryGetIDWorkItem As avwHydroSummaryGetIDWorkWithWorkItem = WorkItem.Items.Get(Of avwHydroSummaryGetIDWorkWithWorkItem)("ValtatiaGeneric.avwHydroSummaryGetID")
        If avwHydroSummaryGetIDWorkItem Is Nothing Then
            avwHydroSummaryGetIDWorkItem = WorkItem.Items.AddNew(Of avwHydroSummaryGetIDWorkWithWorkItem)("ValtatiaGeneric.avwHydroSummaryGetID")
        End If
        avwHydroSummaryGetIDWorkItem.Show(avwHydroSummaryGetIDWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' The local variable here is named avwInventoryVMWorkItem, unlike the pattern elsewhere. Only
    ''' the type argument and the "ValtatiaGeneric.avwInventory" strings affect behaviour.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwInventoryCommand")> _
    Public Sub avwInventoryCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwInventoryVMWorkItem As avwInventoryWorkWithWorkItem = WorkItem.Items.Get(Of avwInventoryWorkWithWorkItem)("ValtatiaGeneric.avwInventory")
        If avwInventoryVMWorkItem Is Nothing Then
            avwInventoryVMWorkItem = WorkItem.Items.AddNew(Of avwInventoryWorkWithWorkItem)("ValtatiaGeneric.avwInventory")
        End If
        avwInventoryVMWorkItem.Show(avwInventoryVMWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.avwJobDetails", the first of the job-related handlers.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwJobDetailsCommand")> _
    Public Sub avwJobDetailsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwJobDetailsWorkItem As avwJobDetailsWorkWithWorkItem = WorkItem.Items.Get(Of avwJobDetailsWorkWithWorkItem)("ValtatiaGeneric.avwJobDetails")
        If avwJobDetailsWorkItem Is Nothing Then
            avwJobDetailsWorkItem = WorkItem.Items.AddNew(Of avwJobDetailsWorkWithWorkItem)("ValtatiaGeneric.avwJobDetails")
        End If
        avwJobDetailsWorkItem.Show(avwJobDetailsWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.avwJobParts"; each job-related stem maps to its own work item type
    ''' and ID.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwJobPartsCommand")> _
    Public Sub avwJobPartsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwJobPartsWorkItem As avwJobPartsWorkWithWorkItem = WorkItem.Items.Get(Of avwJobPartsWorkWithWorkItem)("ValtatiaGeneric.avwJobParts")
        If avwJobPartsWorkItem Is Nothing Then
            avwJobPartsWorkItem = WorkItem.Items.AddNew(Of avwJobPartsWorkWithWorkItem)("ValtatiaGeneric.avwJobParts")
        End If
        avwJobPartsWorkItem.Show(avwJobPartsWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.avwJobs"; this differs from the longer avwJob... keys around it
    ''' and is never matched by them.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwJobsCommand")> _
    Public Sub avwJobsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwJobsWorkItem As avwJobsWorkWithWorkItem = WorkItem.Items.Get(Of avwJobsWorkWithWorkItem)("ValtatiaGeneric.avwJobs")
        If avwJobsWorkItem Is Nothing Then
            avwJobsWorkItem = WorkItem.Items.AddNew(Of avwJobsWorkWithWorkItem)("ValtatiaGeneric.avwJobs")
        End If
        avwJobsWorkItem.Show(avwJobsWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.avwJobSections"; the same get, then create if Nothing, then Show
    ''' sequence applies.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwJobSectionsCommand")> _
    Public Sub avwJobSectionsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwJobSectionsWorkItem As avwJobSectionsWorkWithWorkItem = WorkItem.Items.Get(Of avwJobSectionsWorkWithWorkItem)("ValtatiaGeneric.avwJobSections")
        If avwJobSectionsWorkItem Is Nothing Then
            avwJobSectionsWorkItem = WorkItem.Items.AddNew(Of avwJobSectionsWorkWithWorkItem)("ValtatiaGeneric.avwJobSections")
        End If
        avwJobSectionsWorkItem.Show(avwJobSectionsWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.avwJobTests", independent of the aTests and aSpoolTests work items
    ''' above.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwJobTestsCommand")> _
    Public Sub avwJobTestsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwJobTestsWorkItem As avwJobTestsWorkWithWorkItem = WorkItem.Items.Get(Of avwJobTestsWorkWithWorkItem)("ValtatiaGeneric.avwJobTests")
        If avwJobTestsWorkItem Is Nothing Then
            avwJobTestsWorkItem = WorkItem.Items.AddNew(Of avwJobTestsWorkWithWorkItem)("ValtatiaGeneric.avwJobTests")
        End If
        avwJobTestsWorkItem.Show(avwJobTestsWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.avwLocations"; the "main" workspace name is the same literal in
    ''' every handler, so all of these screens target a workspace of that name.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwLocationsCommand")> _
    Public Sub avwLocationsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwLocationsWorkItem As avwLocationsWorkWithWorkItem = WorkItem.Items.Get(Of avwLocationsWorkWithWorkItem)("ValtatiaGeneric.avwLocations")
        If avwLocationsWorkItem Is Nothing Then
            avwLocationsWorkItem = WorkItem.Items.AddNew(Of avwLocationsWorkWithWorkItem)("ValtatiaGeneric.avwLocations")
        End If
        avwLocationsWorkItem.Show(avwLocationsWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.avwMaterials", separate from aVariationMaterials.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwMaterialsCommand")> _
    Public Sub avwMaterialsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwMaterialsWorkItem As avwMaterialsWorkWithWorkItem = WorkItem.Items.Get(Of avwMaterialsWorkWithWorkItem)("ValtatiaGeneric.avwMaterials")
        If avwMaterialsWorkItem Is Nothing Then
            avwMaterialsWorkItem = WorkItem.Items.AddNew(Of avwMaterialsWorkWithWorkItem)("ValtatiaGeneric.avwMaterials")
        End If
        avwMaterialsWorkItem.Show(avwMaterialsWorkItem.Workspaces("main"))
    End Sub


    ''' <summary>
    ''' Keyed on "ValtatiaGeneric.avwMeasureUnits". Adding another screen means copying a block like
    ''' this one and changing the command name, the work item type and both ID strings together.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwMeasureUnitsCommand")> _
    Public Sub avwMeasureUnitsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim avwMeasureUnitsWorkItem As avwMeasureUnitsWorkWithWorkItem = WorkItem.Items.Get(Of avwMeasureUnitsWorkWithWorkItem)("ValtatiaGeneric.avwMeasureUnits")
        If avwMeasureUnitsWorkItem Is Nothing Then
            avwMeasureUnitsWorkItem = WorkItem.Items.AddNew(Of avwMeasureUnitsWorkWithWorkItem)("ValtatiaGeneric.avwMeasureUnits")
        End If
        avwMeasureUnitsWorkItem.Show(avwMeasureUnitsWorkItem.Workspaces("main"))
    End Sub

#End Region


End Class

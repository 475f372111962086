' Handles named commands by showing work items. Each public handler is bound by its CommandHandler
' attribute to one command name. When that command fires, the handler looks in the controller's
' WorkItem.Items for a work item of one specific type under a fixed string key. It adds a new one
' under that key only if none is there, then shows it in the workspace named "main" as found
' through that work item. The instance stays in Items after the first call, so later firings of
' the same command reuse it instead of building another. Every handler keeps this same Get,
' AddNew, Show order and never reads its sender or event arguments.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports System

Imports Deklarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.NetAdvantage
Imports DeKlarit.Win.Helper

Imports NetAdvantage.WorkItems

Partial Public Class MainController
    Inherits Controller

#Region " avwNDTRequestWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The attribute string is the only link between the command and this method. The key used
    ''' below is the command name without its trailing "Command":
    ''' "ValtatiaGeneric.avwNDTRequestCommand" maps to "ValtatiaGeneric.avwNDTRequest".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwNDTRequestCommand")> _
    Public Sub avwNDTRequestCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwNDTRequestWorkWithWorkItem

        ' Get is tried first so that the instance stored by an earlier firing is reused. Its key
        ' must match the AddNew key below exactly, or every firing would miss the stored item.
        wi = WorkItem.Items.Get(Of avwNDTRequestWorkWithWorkItem)("ValtatiaGeneric.avwNDTRequest")

        ' Nothing here means no item of this type is stored under the key yet, as on the first
        ' firing of the command.
        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwNDTRequestWorkWithWorkItem)("ValtatiaGeneric.avwNDTRequest")
        End If

        ' Show receives the workspace looked up by the literal name "main". The handler has no
        ' fallback, so that name must be resolvable through wi.Workspaces whenever the command
        ' fires.
        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwOrderGetIDWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' This uses the same get-or-create pattern, keyed by "ValtatiaGeneric.avwOrderGetID". The
    ''' command name, the key and the work item type change together when this block is copied
    ''' or renamed.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwOrderGetIDCommand")> _
    Public Sub avwOrderGetIDCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' The sender and e parameters are never read, so the handler behaves the same whichever
        ' invoker raised the command.
        Dim wi As avwOrderGetIDWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwOrderGetIDWorkWithWorkItem)("ValtatiaGeneric.avwOrderGetID")

        If wi Is Nothing Then
            ' This AddNew literal matches the Get literal above character for character. Editing
            ' only one of them would make every later firing miss the stored item.
            wi = WorkItem.Items.AddNew(Of avwOrderGetIDWorkWithWorkItem)("ValtatiaGeneric.avwOrderGetID")
        End If

        ' On the second and later firings this is the only step with an effect: it re-shows the
        ' stored instance instead of a new one.
        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwOrderJobsWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The same pattern applies to avwOrderJobsWorkWithWorkItem. The type argument in Get and
    ''' AddNew matches the declared type of wi, because the result is assigned straight to it.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwOrderJobsCommand")> _
    Public Sub avwOrderJobsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwOrderJobsWorkWithWorkItem

        ' The key "ValtatiaGeneric.avwOrderJobs" is the command name
        ' "ValtatiaGeneric.avwOrderJobsCommand" minus its "Command" suffix, the naming rule each
        ' handler here keeps.
        wi = WorkItem.Items.Get(Of avwOrderJobsWorkWithWorkItem)("ValtatiaGeneric.avwOrderJobs")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwOrderJobsWorkWithWorkItem)("ValtatiaGeneric.avwOrderJobs")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwOrderPartsWorkWithWorkItem Command Handlers "

    <CommandHandler("ValtatiaGeneric.avwOrderPartsCommand")> _
    Public Sub avwOrderPartsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwOrderPartsWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwOrderPartsWorkWithWorkItem)("ValtatiaGeneric.avwOrderParts")

        If wi Is Nothing Then
            ' AddNew both creates the work item and stores it under the key in one call. The next
            ' firing's Get therefore finds it without any separate registration step.
            wi = WorkItem.Items.AddNew(Of avwOrderPartsWorkWithWorkItem)("ValtatiaGeneric.avwOrderParts")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwOrdersWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' avwOrders, avwOrdersBySupplier and avwOrderSuppliers below look alike but each uses its own
    ''' key, so each command keeps a separate stored instance.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwOrdersCommand")> _
    Public Sub avwOrdersCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwOrdersWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwOrdersWorkWithWorkItem)("ValtatiaGeneric.avwOrders")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwOrdersWorkWithWorkItem)("ValtatiaGeneric.avwOrders")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwOrdersBySupplierWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The key differs from the avwOrders key above, so firing this command never reuses or
    ''' replaces that handler's work item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwOrdersBySupplierCommand")> _
    Public Sub avwOrdersBySupplierCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwOrdersBySupplierWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwOrdersBySupplierWorkWithWorkItem)("ValtatiaGeneric.avwOrdersBySupplier")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwOrdersBySupplierWorkWithWorkItem)("ValtatiaGeneric.avwOrdersBySupplier")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwOrderSuppliersWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The key "ValtatiaGeneric.avwOrderSuppliers" shares a prefix with
    ''' "ValtatiaGeneric.avwOrders", but keys are compared as whole strings, so the two stay apart.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwOrderSuppliersCommand")> _
    Public Sub avwOrderSuppliersCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwOrderSuppliersWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwOrderSuppliersWorkWithWorkItem)("ValtatiaGeneric.avwOrderSuppliers")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwOrderSuppliersWorkWithWorkItem)("ValtatiaGeneric.avwOrderSuppliers")
        End If

        ' Like every handler here, this one shows in "main", so the screens opened by these
        ' commands all target the same named workspace.
        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwPartCategoriesWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' This handler and avwPartCategoryCheckCommand below share the "avwPartCategor" stem but use
    ''' different keys and types, so they keep independent instances.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwPartCategoriesCommand")> _
    Public Sub avwPartCategoriesCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwPartCategoriesWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwPartCategoriesWorkWithWorkItem)("ValtatiaGeneric.avwPartCategories")

        If wi Is Nothing Then
            ' Reached only when Get returned Nothing, so at most one item of this type is added
            ' under this key by this handler.
            wi = WorkItem.Items.AddNew(Of avwPartCategoriesWorkWithWorkItem)("ValtatiaGeneric.avwPartCategories")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwPartCategoryCheckWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The key is "ValtatiaGeneric.avwPartCategoryCheck". A new command in this group needs a new
    ''' attribute name, key and work item type together.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwPartCategoryCheckCommand")> _
    Public Sub avwPartCategoryCheckCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwPartCategoryCheckWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwPartCategoryCheckWorkWithWorkItem)("ValtatiaGeneric.avwPartCategoryCheck")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwPartCategoryCheckWorkWithWorkItem)("ValtatiaGeneric.avwPartCategoryCheck")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwPartCheckNumberWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The same get-or-create pattern as above, with "ValtatiaGeneric.avwPartCheckNumber" as both
    ''' the lookup key and the AddNew key.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwPartCheckNumberCommand")> _
    Public Sub avwPartCheckNumberCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwPartCheckNumberWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwPartCheckNumberWorkWithWorkItem)("ValtatiaGeneric.avwPartCheckNumber")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwPartCheckNumberWorkWithWorkItem)("ValtatiaGeneric.avwPartCheckNumber")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwPartsWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The key "ValtatiaGeneric.avwParts" is a prefix of other keys in this class, such as
    ''' avwPartsWorkWithWorkItem's neighbours, but whole-string matching keeps them distinct.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwPartsCommand")> _
    Public Sub avwPartsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwPartsWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwPartsWorkWithWorkItem)("ValtatiaGeneric.avwParts")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwPartsWorkWithWorkItem)("ValtatiaGeneric.avwParts")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwPassesWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' When invoked, the handler fetches or creates avwPassesWorkWithWorkItem and then shows it.
    ''' Nothing is passed to the work item from the command arguments.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwPassesCommand")> _
    Public Sub avwPassesCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwPassesWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwPassesWorkWithWorkItem)("ValtatiaGeneric.avwPasses")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwPassesWorkWithWorkItem)("ValtatiaGeneric.avwPasses")
        End If

        ' Showing an already stored item goes through the same call as showing a new one; the
        ' handler does not tell the two cases apart.
        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwProceduresWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The lifetime follows the controller's WorkItem.Items. While the item stays stored there,
    ''' every firing of this command reaches the same instance.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwProceduresCommand")> _
    Public Sub avwProceduresCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwProceduresWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwProceduresWorkWithWorkItem)("ValtatiaGeneric.avwProcedures")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwProceduresWorkWithWorkItem)("ValtatiaGeneric.avwProcedures")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwProcessesWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The lookup key "ValtatiaGeneric.avwProcesses" must stay identical in both the Get and AddNew
    ''' calls below.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwProcessesCommand")> _
    Public Sub avwProcessesCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwProcessesWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwProcessesWorkWithWorkItem)("ValtatiaGeneric.avwProcesses")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwProcessesWorkWithWorkItem)("ValtatiaGeneric.avwProcesses")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwQuoteCategoriesWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' Four quote handlers follow this one. Each key pairs with exactly one command name and one
    ''' work item type.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwQuoteCategoriesCommand")> _
    Public Sub avwQuoteCategoriesCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwQuoteCategoriesWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwQuoteCategoriesWorkWithWorkItem)("ValtatiaGeneric.avwQuoteCategories")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwQuoteCategoriesWorkWithWorkItem)("ValtatiaGeneric.avwQuoteCategories")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwQuoteCheckWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The command "ValtatiaGeneric.avwQuoteCheckCommand" leads to the key
    ''' "ValtatiaGeneric.avwQuoteCheck" and the type avwQuoteCheckWorkWithWorkItem.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwQuoteCheckCommand")> _
    Public Sub avwQuoteCheckCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwQuoteCheckWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwQuoteCheckWorkWithWorkItem)("ValtatiaGeneric.avwQuoteCheck")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwQuoteCheckWorkWithWorkItem)("ValtatiaGeneric.avwQuoteCheck")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwQuoteMaterialCheckWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' "avwQuoteMaterialCheck" and "avwQuoteMaterials" below differ only in their endings. Mixing
    ''' up their keys would hand one command the other's stored item.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwQuoteMaterialCheckCommand")> _
    Public Sub avwQuoteMaterialCheckCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwQuoteMaterialCheckWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwQuoteMaterialCheckWorkWithWorkItem)("ValtatiaGeneric.avwQuoteMaterialCheck")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwQuoteMaterialCheckWorkWithWorkItem)("ValtatiaGeneric.avwQuoteMaterialCheck")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwQuoteMaterialsWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The same get-or-create pattern applies, keyed by "ValtatiaGeneric.avwQuoteMaterials".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwQuoteMaterialsCommand")> _
    Public Sub avwQuoteMaterialsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwQuoteMaterialsWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwQuoteMaterialsWorkWithWorkItem)("ValtatiaGeneric.avwQuoteMaterials")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwQuoteMaterialsWorkWithWorkItem)("ValtatiaGeneric.avwQuoteMaterials")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwQuoteSectionsWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' After the first firing, the AddNew branch is skipped and only the stored instance is shown
    ''' again.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwQuoteSectionsCommand")> _
    Public Sub avwQuoteSectionsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwQuoteSectionsWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwQuoteSectionsWorkWithWorkItem)("ValtatiaGeneric.avwQuoteSections")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwQuoteSectionsWorkWithWorkItem)("ValtatiaGeneric.avwQuoteSections")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwQuoteSummaryWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The key is "ValtatiaGeneric.avwQuoteSummary". Renaming the command alone would leave this
    ''' handler unreached, since the attribute string is the only binding.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwQuoteSummaryCommand")> _
    Public Sub avwQuoteSummaryCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwQuoteSummaryWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwQuoteSummaryWorkWithWorkItem)("ValtatiaGeneric.avwQuoteSummary")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwQuoteSummaryWorkWithWorkItem)("ValtatiaGeneric.avwQuoteSummary")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwSpoolsWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' avwSpoolsCommand and avwSpoolTestsCommand below keep separate instances under
    ''' "ValtatiaGeneric.avwSpools" and "ValtatiaGeneric.avwSpoolTests".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwSpoolsCommand")> _
    Public Sub avwSpoolsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwSpoolsWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwSpoolsWorkWithWorkItem)("ValtatiaGeneric.avwSpools")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwSpoolsWorkWithWorkItem)("ValtatiaGeneric.avwSpools")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwSpoolTestsWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The same get-or-create pattern as above; sender and e are again unused.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwSpoolTestsCommand")> _
    Public Sub avwSpoolTestsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwSpoolTestsWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwSpoolTestsWorkWithWorkItem)("ValtatiaGeneric.avwSpoolTests")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwSpoolTestsWorkWithWorkItem)("ValtatiaGeneric.avwSpoolTests")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwTestsWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The key "ValtatiaGeneric.avwTests" is also a prefix of "ValtatiaGeneric.avwTestTypes", and
    ''' whole-string matching keeps the two apart.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwTestsCommand")> _
    Public Sub avwTestsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwTestsWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwTestsWorkWithWorkItem)("ValtatiaGeneric.avwTests")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwTestsWorkWithWorkItem)("ValtatiaGeneric.avwTests")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwTestTypesWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The command "ValtatiaGeneric.avwTestTypesCommand" leads to the key
    ''' "ValtatiaGeneric.avwTestTypes" and the type avwTestTypesWorkWithWorkItem.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwTestTypesCommand")> _
    Public Sub avwTestTypesCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwTestTypesWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwTestTypesWorkWithWorkItem)("ValtatiaGeneric.avwTestTypes")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwTestTypesWorkWithWorkItem)("ValtatiaGeneric.avwTestTypes")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwTraceabilityWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The same get-or-create pattern applies, with the "ValtatiaGeneric.avwTraceability" key used
    ''' for both lookup and creation.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwTraceabilityCommand")> _
    Public Sub avwTraceabilityCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwTraceabilityWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwTraceabilityWorkWithWorkItem)("ValtatiaGeneric.avwTraceability")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwTraceabilityWorkWithWorkItem)("ValtatiaGeneric.avwTraceability")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwVariationWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' This is the first of five variation handlers. Each one's key is its command name minus
    ''' "Command", so the five stored items never collide.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwVariationCommand")> _
    Public Sub avwVariationCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwVariationWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwVariationWorkWithWorkItem)("ValtatiaGeneric.avwVariation")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwVariationWorkWithWorkItem)("ValtatiaGeneric.avwVariation")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwVariationGetNextNumberWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The key is "ValtatiaGeneric.avwVariationGetNextNumber". Like the others, the handler only
    ''' opens the work item and does no work of its own on it.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwVariationGetNextNumberCommand")> _
    Public Sub avwVariationGetNextNumberCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwVariationGetNextNumberWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwVariationGetNextNumberWorkWithWorkItem)("ValtatiaGeneric.avwVariationGetNextNumber")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwVariationGetNextNumberWorkWithWorkItem)("ValtatiaGeneric.avwVariationGetNextNumber")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwVariationMaterialCalcAmountWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The key "ValtatiaGeneric.avwVariationMaterialCalcAmount" appears twice below, and both
    ''' copies must be edited together.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwVariationMaterialCalcAmountCommand")> _
    Public Sub avwVariationMaterialCalcAmountCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwVariationMaterialCalcAmountWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwVariationMaterialCalcAmountWorkWithWorkItem)("ValtatiaGeneric.avwVariationMaterialCalcAmount")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwVariationMaterialCalcAmountWorkWithWorkItem)("ValtatiaGeneric.avwVariationMaterialCalcAmount")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwVariationMaterialsWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' The same get-or-create pattern applies, keyed by "ValtatiaGeneric.avwVariationMaterials".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwVariationMaterialsCommand")> _
    Public Sub avwVariationMaterialsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwVariationMaterialsWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwVariationMaterialsWorkWithWorkItem)("ValtatiaGeneric.avwVariationMaterials")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwVariationMaterialsWorkWithWorkItem)("ValtatiaGeneric.avwVariationMaterials")
        End If

        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

#Region " avwVariationSummaryWorkWithWorkItem Command Handlers "

    ''' <summary>
    ''' This is the last handler in the class and follows the same order: look up by key, add only
    ''' if Nothing, then show in "main".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.avwVariationSummaryCommand")> _
    Public Sub avwVariationSummaryCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim wi As avwVariationSummaryWorkWithWorkItem

        wi = WorkItem.Items.Get(Of avwVariationSummaryWorkWithWorkItem)("ValtatiaGeneric.avwVariationSummary")

        If wi Is Nothing Then
            wi = WorkItem.Items.AddNew(Of avwVariationSummaryWorkWithWorkItem)("ValtatiaGeneric.avwVariationSummary")
        End If

        ' The workspace name is resolved again on every firing, so the "main" lookup happens on
        ' both first and later calls.
        wi.Show(wi.Workspaces("main"))
    End Sub

#End Region

End Class

' Routes each named command to a work item of its own type kept in the controller's WorkItem,
' building it only the first time. Each handler is bound to its command by the CommandHandler
' attribute string. It looks up a typed work item in Me.WorkItem.Items under a fixed key, creates
' and stores one under that same key only when the lookup returns Nothing, and then passes the
' work item's "main" workspace to its Show method. The Items collection is the only state the
' handlers share, and it is what lets a later invocation find the work item an earlier one
' created. No handler reads sender or e.
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports NetAdvantage.WorkItems

Partial Public Class MainController
    Inherits Controller


    ''' <summary>
    ''' The framework routes the "ValtatiaGeneric.aChargeTypeCommand" command to this method by the
    ''' attribute string, not by the method name. The string must match the name the menu invokes.
    ''' Every handler below follows the same steps: look up, create if missing, then show.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aChargeTypeCommand")> _
    Public Sub aChargeTypeCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' Get returns Nothing when nothing is stored under this key yet, and that Nothing is the
        ' only signal the handler uses to tell a first invocation from a later one.
        Dim myWorkItem As aChargeTypeWorkWithWorkItem = Me.WorkItem.Items.Get(Of aChargeTypeWorkWithWorkItem)("ValtatiaGeneric.aChargeType")
        If myWorkItem Is Nothing Then
            ' AddNew creates the work item and stores it under the key in one step, so the next
            ' Get finds it. Trace: on the first invocation Get misses and AddNew runs; on the
            ' second and third Get hits and this line is skipped, so one
            ' aChargeTypeWorkWithWorkItem serves all three.
            myWorkItem = Me.WorkItem.Items.AddNew(Of aChargeTypeWorkWithWorkItem)("ValtatiaGeneric.aChargeType")
        End If
        ' The workspace is resolved through the work item just obtained, not through Me.WorkItem.
        ' Show runs on every invocation, including the ones that reuse an existing work item.
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same get-or-create pattern. The key "ValtatiaGeneric.aClientSupply" appears twice and both
    ''' copies must match.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aClientSupplyCommand")> _
    Public Sub aClientSupplyCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' The declared type, the Get type argument and the AddNew type argument must all name the
        ' same class, so that what AddNew stores is exactly what Get later asks for.
        Dim myWorkItem As aClientSupplyWorkWithWorkItem = Me.WorkItem.Items.Get(Of aClientSupplyWorkWithWorkItem)("ValtatiaGeneric.aClientSupply")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aClientSupplyWorkWithWorkItem)("ValtatiaGeneric.aClientSupply")
        End If
        ' Both branches reach this call, so a repeated command calls Show again on the
        ' aClientSupply work item that is already stored rather than skipping it.
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. The key "ValtatiaGeneric.aConstructionCodes" is shared by Get and AddNew.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aConstructionCodesCommand")> _
    Public Sub aConstructionCodesCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' Each handler uses a key of its own, so the work items of different commands sit side by
        ' side in the one Items collection without replacing each other.
        Dim myWorkItem As aConstructionCodesWorkWithWorkItem = Me.WorkItem.Items.Get(Of aConstructionCodesWorkWithWorkItem)("ValtatiaGeneric.aConstructionCodes")
        ' This Nothing check keeps the handler from building a second aConstructionCodes work
        ' item. Without it, the second invocation would call AddNew with a key that is already
        ' taken.
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aConstructionCodesWorkWithWorkItem)("ValtatiaGeneric.aConstructionCodes")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Get and AddNew both use the key "ValtatiaGeneric.aContactUserLnk".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aContactUserLnkCommand")> _
    Public Sub aContactUserLnkCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' The attribute string ends in "Command" and this key does not. They are separate
        ' literals, so renaming one leaves the other unchanged.
        Dim myWorkItem As aContactUserLnkWorkWithWorkItem = Me.WorkItem.Items.Get(Of aContactUserLnkWorkWithWorkItem)("ValtatiaGeneric.aContactUserLnk")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aContactUserLnkWorkWithWorkItem)("ValtatiaGeneric.aContactUserLnk")
        End If
        ' "main" is a plain literal repeated in every handler. A workspace registered under any
        ' other name is not the one passed to Show here.
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. The key "ValtatiaGeneric.aEmployeeProcedures" must stay identical in both
    ''' calls.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aEmployeeProceduresCommand")> _
    Public Sub aEmployeeProceduresCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' sender and e are never read, so the handler does the same thing whichever control raised
        ' the command.
        Dim myWorkItem As aEmployeeProceduresWorkWithWorkItem = Me.WorkItem.Items.Get(Of aEmployeeProceduresWorkWithWorkItem)("ValtatiaGeneric.aEmployeeProcedures")
        If myWorkItem Is Nothing Then
            ' This handler removes nothing from Items. The aEmployeeProcedures work item stays
            ' stored after Show, and whatever it holds is still there the next time the command
            ' runs.
            myWorkItem = Me.WorkItem.Items.AddNew(Of aEmployeeProceduresWorkWithWorkItem)("ValtatiaGeneric.aEmployeeProcedures")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. The key "ValtatiaGeneric.aEquipment" is used for lookup and creation.
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aEquipmentCommand")> _
    Public Sub aEquipmentCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' The steps must run in this order: Get first, AddNew only on a miss, Show last. Calling
        ' AddNew before Get would try to store a second item under a key the first invocation
        ' already used.
        Dim myWorkItem As aEquipmentWorkWithWorkItem = Me.WorkItem.Items.Get(Of aEquipmentWorkWithWorkItem)("ValtatiaGeneric.aEquipment")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aEquipmentWorkWithWorkItem)("ValtatiaGeneric.aEquipment")
        End If
        ' myWorkItem is never Nothing at this point, because either Get found it or AddNew has
        ' just assigned it.
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aHydroHours".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aHydroHoursCommand")> _
    Public Sub aHydroHoursCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' If the aHydroHours work item is removed from Items somewhere else, this Get misses again
        ' and the next invocation builds a fresh one through AddNew.
        Dim myWorkItem As aHydroHoursWorkWithWorkItem = Me.WorkItem.Items.Get(Of aHydroHoursWorkWithWorkItem)("ValtatiaGeneric.aHydroHours")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aHydroHoursWorkWithWorkItem)("ValtatiaGeneric.aHydroHours")
        End If
        ' Show takes the workspace as an argument, so where the work item appears is decided here
        ' by the "main" lookup and not by the work item's type.
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aHydroSummary".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aHydroSummaryCommand")> _
    Public Sub aHydroSummaryCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' The lookup is by exact key string. A key that differs even in letter case from the one
        ' passed to AddNew is not assumed to match.
        Dim myWorkItem As aHydroSummaryWorkWithWorkItem = Me.WorkItem.Items.Get(Of aHydroSummaryWorkWithWorkItem)("ValtatiaGeneric.aHydroSummary")
        If myWorkItem Is Nothing Then
            ' Trace with two commands: aHydroHours then aHydroSummary each miss once and call
            ' AddNew with different keys, leaving two stored work items. Running aHydroSummary
            ' again hits its own key only.
            myWorkItem = Me.WorkItem.Items.AddNew(Of aHydroSummaryWorkWithWorkItem)("ValtatiaGeneric.aHydroSummary")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aInventory".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aInventoryCommand")> _
    Public Sub aInventoryCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' The generic Get gives a result already typed as aInventoryWorkWithWorkItem, so the Show
        ' call below needs no cast.
        Dim myWorkItem As aInventoryWorkWithWorkItem = Me.WorkItem.Items.Get(Of aInventoryWorkWithWorkItem)("ValtatiaGeneric.aInventory")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aInventoryWorkWithWorkItem)("ValtatiaGeneric.aInventory")
        End If
        ' Show is called on the stored instance and not on a copy, so a later invocation works
        ' with the same aInventory work item.
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aInvoices".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aInvoicesCommand")> _
    Public Sub aInvoicesCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' The first invocation pays for creation through AddNew. Every later one costs only this
        ' lookup plus Show.
        Dim myWorkItem As aInvoicesWorkWithWorkItem = Me.WorkItem.Items.Get(Of aInvoicesWorkWithWorkItem)("ValtatiaGeneric.aInvoices")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aInvoicesWorkWithWorkItem)("ValtatiaGeneric.aInvoices")
        End If
        ' Same workspace rule: "main" is resolved through this aInvoices work item each time Show
        ' is called.
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aJobParts".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aJobPartsCommand")> _
    Public Sub aJobPartsCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' The key string here and the attribute string above are the only places that tie this
        ' handler to the aJobParts screen's identity in Items.
        Dim myWorkItem As aJobPartsWorkWithWorkItem = Me.WorkItem.Items.Get(Of aJobPartsWorkWithWorkItem)("ValtatiaGeneric.aJobParts")
        If myWorkItem Is Nothing Then
            ' AddNew is reached at most once per key while the item stays stored, because every
            ' later call finds it through Get.
            myWorkItem = Me.WorkItem.Items.AddNew(Of aJobPartsWorkWithWorkItem)("ValtatiaGeneric.aJobParts")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aJobs".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aJobsCommand")> _
    Public Sub aJobsCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' aJobs and aJobSections use different keys, so one shared prefix does not make one lookup
        ' find the other's work item.
        Dim myWorkItem As aJobsWorkWithWorkItem = Me.WorkItem.Items.Get(Of aJobsWorkWithWorkItem)("ValtatiaGeneric.aJobs")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aJobsWorkWithWorkItem)("ValtatiaGeneric.aJobs")
        End If
        ' Reaching Show without a stored item is not possible here, because the branch above fills
        ' myWorkItem first.
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aJobSections".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aJobSectionsCommand")> _
    Public Sub aJobSectionsCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' The generic type and the key must change together if this screen's work item class is
        ' replaced. Otherwise Get and AddNew would disagree about what is stored.
        Dim myWorkItem As aJobSectionsWorkWithWorkItem = Me.WorkItem.Items.Get(Of aJobSectionsWorkWithWorkItem)("ValtatiaGeneric.aJobSections")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aJobSectionsWorkWithWorkItem)("ValtatiaGeneric.aJobSections")
        End If
        ' The aJobSections work item is shown in "main" on each command, whether it was just
        ' created or found.
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aJobTests".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aJobTestsCommand")> _
    Public Sub aJobTestsCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' A miss is the only case that creates. Any hit, however many earlier invocations there
        ' were, reuses the single stored aJobTests work item.
        Dim myWorkItem As aJobTestsWorkWithWorkItem = Me.WorkItem.Items.Get(Of aJobTestsWorkWithWorkItem)("ValtatiaGeneric.aJobTests")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aJobTestsWorkWithWorkItem)("ValtatiaGeneric.aJobTests")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aLocations".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aLocationsCommand")> _
    Public Sub aLocationsCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' Typed lookup in the shared Items collection, keyed by the aLocations string below.
        Dim myWorkItem As aLocationsWorkWithWorkItem = Me.WorkItem.Items.Get(Of aLocationsWorkWithWorkItem)("ValtatiaGeneric.aLocations")
        If myWorkItem Is Nothing Then
            ' Creation and registration happen together, so nothing else can store a second
            ' aLocations item under this key between them within this handler.
            myWorkItem = Me.WorkItem.Items.AddNew(Of aLocationsWorkWithWorkItem)("ValtatiaGeneric.aLocations")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aMaterials".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aMaterialsCommand")> _
    Public Sub aMaterialsCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' A first-time miss on aMaterials leads to AddNew and then Show. A later hit goes straight
        ' to Show with the same instance.
        Dim myWorkItem As aMaterialsWorkWithWorkItem = Me.WorkItem.Items.Get(Of aMaterialsWorkWithWorkItem)("ValtatiaGeneric.aMaterials")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aMaterialsWorkWithWorkItem)("ValtatiaGeneric.aMaterials")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aMeasureUnits".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aMeasureUnitsCommand")> _
    Public Sub aMeasureUnitsCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' This key must be unique among the handlers. Sharing it with another command would make
        ' that command's Get return an item of a different class.
        Dim myWorkItem As aMeasureUnitsWorkWithWorkItem = Me.WorkItem.Items.Get(Of aMeasureUnitsWorkWithWorkItem)("ValtatiaGeneric.aMeasureUnits")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aMeasureUnitsWorkWithWorkItem)("ValtatiaGeneric.aMeasureUnits")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aNDTRequest".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aNDTRequestCommand")> _
    Public Sub aNDTRequestCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' Typed lookup for the aNDTRequest work item under its fixed key.
        Dim myWorkItem As aNDTRequestWorkWithWorkItem = Me.WorkItem.Items.Get(Of aNDTRequestWorkWithWorkItem)("ValtatiaGeneric.aNDTRequest")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aNDTRequestWorkWithWorkItem)("ValtatiaGeneric.aNDTRequest")
        End If
        ' The "main" workspace is read from the aNDTRequest work item on each call and is not
        ' cached by the controller.
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aOrderJobs".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aOrderJobsCommand")> _
    Public Sub aOrderJobsCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' aOrderJobs, aOrderParts, aOrders and aOrderSuppliers are four distinct keys, so each
        ' keeps its own stored work item.
        Dim myWorkItem As aOrderJobsWorkWithWorkItem = Me.WorkItem.Items.Get(Of aOrderJobsWorkWithWorkItem)("ValtatiaGeneric.aOrderJobs")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aOrderJobsWorkWithWorkItem)("ValtatiaGeneric.aOrderJobs")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aOrderParts".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aOrderPartsCommand")> _
    Public Sub aOrderPartsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim myWorkItem As aOrderPartsWorkWithWorkItem = Me.WorkItem.Items.Get(Of aOrderPartsWorkWithWorkItem)("ValtatiaGeneric.aOrderParts")
        If myWorkItem Is Nothing Then
            ' This branch runs only on the first aOrderParts command while the item stays stored.
            myWorkItem = Me.WorkItem.Items.AddNew(Of aOrderPartsWorkWithWorkItem)("ValtatiaGeneric.aOrderParts")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aOrders".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aOrdersCommand")> _
    Public Sub aOrdersCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' Lookup by the aOrders key. A Nothing result sends control to AddNew below.
        Dim myWorkItem As aOrdersWorkWithWorkItem = Me.WorkItem.Items.Get(Of aOrdersWorkWithWorkItem)("ValtatiaGeneric.aOrders")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aOrdersWorkWithWorkItem)("ValtatiaGeneric.aOrders")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aOrderSuppliers".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aOrderSuppliersCommand")> _
    Public Sub aOrderSuppliersCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' Same ordering rule as the other handlers: lookup first, create on a miss, show on every
        ' call.
        Dim myWorkItem As aOrderSuppliersWorkWithWorkItem = Me.WorkItem.Items.Get(Of aOrderSuppliersWorkWithWorkItem)("ValtatiaGeneric.aOrderSuppliers")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aOrderSuppliersWorkWithWorkItem)("ValtatiaGeneric.aOrderSuppliers")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aPartCategories".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aPartCategoriesCommand")> _
    Public Sub aPartCategoriesCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' Typed lookup for aPartCategories. Its key differs from aParts, so the two never resolve
        ' to each other's item.
        Dim myWorkItem As aPartCategoriesWorkWithWorkItem = Me.WorkItem.Items.Get(Of aPartCategoriesWorkWithWorkItem)("ValtatiaGeneric.aPartCategories")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aPartCategoriesWorkWithWorkItem)("ValtatiaGeneric.aPartCategories")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aParts".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aPartsCommand")> _
    Public Sub aPartsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim myWorkItem As aPartsWorkWithWorkItem = Me.WorkItem.Items.Get(Of aPartsWorkWithWorkItem)("ValtatiaGeneric.aParts")
        If myWorkItem Is Nothing Then
            ' Created once under the aParts key, then reused by every later aPartsCommand.
            myWorkItem = Me.WorkItem.Items.AddNew(Of aPartsWorkWithWorkItem)("ValtatiaGeneric.aParts")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aPasses".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aPassesCommand")> _
    Public Sub aPassesCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' A hit here skips creation entirely and goes straight to Show for the stored aPasses work
        ' item.
        Dim myWorkItem As aPassesWorkWithWorkItem = Me.WorkItem.Items.Get(Of aPassesWorkWithWorkItem)("ValtatiaGeneric.aPasses")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aPassesWorkWithWorkItem)("ValtatiaGeneric.aPasses")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aProcedures".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aProceduresCommand")> _
    Public Sub aProceduresCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' aProcedures and aEmployeeProcedures have separate keys and classes, so their work items
        ' are stored and shown independently.
        Dim myWorkItem As aProceduresWorkWithWorkItem = Me.WorkItem.Items.Get(Of aProceduresWorkWithWorkItem)("ValtatiaGeneric.aProcedures")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aProceduresWorkWithWorkItem)("ValtatiaGeneric.aProcedures")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aProcesses".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aProcessesCommand")> _
    Public Sub aProcessesCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' The Nothing test below is the only guard against creating a second aProcesses work item.
        Dim myWorkItem As aProcessesWorkWithWorkItem = Me.WorkItem.Items.Get(Of aProcessesWorkWithWorkItem)("ValtatiaGeneric.aProcesses")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aProcessesWorkWithWorkItem)("ValtatiaGeneric.aProcesses")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aQuoteMaterials".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aQuoteMaterialsCommand")> _
    Public Sub aQuoteMaterialsCommand(ByVal sender As Object, ByVal e As EventArgs)
        ' aQuoteMaterials, aQuotePrices, aQuotes and aQuoteSections each use their own key, giving
        ' four separately stored work items.
        Dim myWorkItem As aQuoteMaterialsWorkWithWorkItem = Me.WorkItem.Items.Get(Of aQuoteMaterialsWorkWithWorkItem)("ValtatiaGeneric.aQuoteMaterials")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aQuoteMaterialsWorkWithWorkItem)("ValtatiaGeneric.aQuoteMaterials")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aQuotePrices".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aQuotePricesCommand")> _
    Public Sub aQuotePricesCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim myWorkItem As aQuotePricesWorkWithWorkItem = Me.WorkItem.Items.Get(Of aQuotePricesWorkWithWorkItem)("ValtatiaGeneric.aQuotePrices")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aQuotePricesWorkWithWorkItem)("ValtatiaGeneric.aQuotePrices")
        End If
        ' Show is called whether the aQuotePrices work item was just added or found.
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aQuotes".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aQuotesCommand")> _
    Public Sub aQuotesCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim myWorkItem As aQuotesWorkWithWorkItem = Me.WorkItem.Items.Get(Of aQuotesWorkWithWorkItem)("ValtatiaGeneric.aQuotes")
        If myWorkItem Is Nothing Then
            ' Runs only when the aQuotes key is not yet stored. Later commands reuse that first
            ' instance.
            myWorkItem = Me.WorkItem.Items.AddNew(Of aQuotesWorkWithWorkItem)("ValtatiaGeneric.aQuotes")
        End If
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub

    ''' <summary>
    ''' Same pattern. Both calls use the key "ValtatiaGeneric.aQuoteSections".
    ''' </summary>
    <CommandHandler("ValtatiaGeneric.aQuoteSectionsCommand")> _
    Public Sub aQuoteSectionsCommand(ByVal sender As Object, ByVal e As EventArgs)
        Dim myWorkItem As aQuoteSectionsWorkWithWorkItem = Me.WorkItem.Items.Get(Of aQuoteSectionsWorkWithWorkItem)("ValtatiaGeneric.aQuoteSections")
        If myWorkItem Is Nothing Then
            myWorkItem = Me.WorkItem.Items.AddNew(Of aQuoteSectionsWorkWithWorkItem)("ValtatiaGeneric.aQuoteSections")
        End If
        ' As in every handler, the work item is shown in the workspace named "main" that it
        ' resolves, and it stays stored in Items afterwards.
        myWorkItem.Show(myWorkItem.Workspaces("main"))
    End Sub
End Class

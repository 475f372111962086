Imports Infragistics.Win.UltraWinToolbars
Imports System.Windows.Forms


Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.SmartParts


Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.SmartParts

Imports DeKlarit.Win.Core
Imports DeKlarit.Win.Core.WorkItems

Imports Infragistics.Win.UltraWinGrid


Imports DeKlaritBusinessFramework

Imports DeKlaritLibrary
Imports SteelManufacturingSystemBusinessFramework


Partial Public Class MainController
    Inherits Controller

    ''' <summary>
    ''' The event broker calls this method whenever anything publishes to this topic. Publisher and
    ''' subscriber are matched by the topic string alone. Renaming it here or at the publisher still
    ''' compiles, but no record screen will open after that. No thread option is given, so the
    ''' handler runs on the publisher's thread.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/OpenBusinessComponent")> _
    Public Sub OpenComponent(ByVal sender As Object, ByVal args As OpenComponentEventArgs)
        ' There is no Case Else, so a component name with no matching label does nothing and
        ' raises no error. Each new record type needs its own Case here before any menu or link
        ' can open it. Only the first matching label runs, so a duplicated label would leave the
        ' later block unreachable.
        Select Case args.ComponentName
            ' Each label is paired with its controller type by hand. The compiler only checks that
            ' the type exists, not that it belongs to the label. A copy-paste slip would open
            ' another record type's screen with this key.
            Case "aChargeType"
                ' AddNew builds a new controller on every call and adds it to this work item's
                ' Items. Opening the same record type twice therefore gives two separate
                ' controllers, not a reuse of the first. Creating it through the work item, rather
                ' than with New, lets the framework inject its dependencies before Show runs. Mode
                ' and PrimaryKey pass through unchanged, and this method checks neither.
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aChargeTypeWorkWithController)().Show(args.Mode, args.PrimaryKey)
            ' Labels are compared as whole strings, so the published name must equal
            ' "aClientSupply" exactly. A trailing space or an extra character falls through every
            ' Case, and the call then does nothing.
            Case "aClientSupply"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aClientSupplyWorkWithController)().Show(args.Mode, args.PrimaryKey)
            ' Every branch repeats one pattern: build through the work item, then call Show with
            ' the event's Mode and PrimaryKey. Whatever Show returns is discarded, and nothing
            ' here keeps a reference to the new controller apart from its entry in WorkItem.Items.
            Case "aConstructionCodes"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aConstructionCodesWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aContactUserLnk"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aContactUserLnkWorkWithController)().Show(args.Mode, args.PrimaryKey)
            ' If args itself were Nothing, reading args.ComponentName in the Select would throw
            ' before any label is tested. The publisher must always pass an arguments object, even
            ' for a record type with no key.
            Case "aEmployeeProcedures"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aEmployeeProceduresWorkWithController)().Show(args.Mode, args.PrimaryKey)

            ' Neither AddNew nor Show is inside a Try block. An exception raised while a
            ' controller is built or shown leaves this method at once, and no later label is
            ' tried.
            Case "aEquipment"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aEquipmentWorkWithController)().Show(args.Mode, args.PrimaryKey)

            ' "aHydroHours" and "aHydroSummary" share a prefix, but matching is exact. A name such
            ' as "aHydro" opens neither screen.
            Case "aHydroHours"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aHydroHoursWorkWithController)().Show(args.Mode, args.PrimaryKey)


            Case "aHydroSummary"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aHydroSummaryWorkWithController)().Show(args.Mode, args.PrimaryKey)

            ' With args.ComponentName = "aInventory", the labels are tested from the top. Every
            ' earlier one fails, this one matches, and an aInventoryWorkWithController is added to
            ' Items and shown with the caller's Mode and PrimaryKey. Control then jumps past End
            ' Select, so "aInvoices" below is never compared.
            Case "aInventory"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aInventoryWorkWithController)().Show(args.Mode, args.PrimaryKey)

            Case "aInvoices"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aInvoicesWorkWithController)().Show(args.Mode, args.PrimaryKey)

            Case "aJobParts"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aJobPartsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            ' "aJobParts", "aJobs" and "aJobSections" are three different strings. A publisher
            ' that sends "aJob" or "aJobSection" reaches none of them.
            Case "aJobs"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aJobsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aJobSections"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aJobSectionsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aJobTests"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aJobTestsWorkWithController)().Show(args.Mode, args.PrimaryKey)

            Case "aLocations"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aLocationsWorkWithController)().Show(args.Mode, args.PrimaryKey)

            Case "aMaterials"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aMaterialsWorkWithController)().Show(args.Mode, args.PrimaryKey)

            Case "aMeasureUnits"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aMeasureUnitsWorkWithController)().Show(args.Mode, args.PrimaryKey)

            ' Case order carries no meaning here because no two labels are equal. A new label can
            ' go anywhere in the list, and the rough alphabetical grouping only makes a duplicate
            ' easier to spot.
            Case "aNDTRequest"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aNDTRequestWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aOrderJobs"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aOrderJobsWorkWithController)().Show(args.Mode, args.PrimaryKey)

            Case "aOrderParts"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aOrderPartsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            ' "aOrders" sits between "aOrderParts" and "aOrderSuppliers" alphabetically. Each
            ' opens its own controller type, so a key meant for one order screen passed under a
            ' neighbouring label would reach the wrong screen.
            Case "aOrders"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aOrdersWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aOrderSuppliers"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aOrderSuppliersWorkWithController)().Show(args.Mode, args.PrimaryKey)

            Case "aPartCategories"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aPartCategoriesWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aParts"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aPartsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aPasses"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aPassesWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aProcedures"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aProceduresWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aProcesses"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aProcessesWorkWithController)().Show(args.Mode, args.PrimaryKey)

            ' The six quote labels from here to "aQuoteTemplates" each create a separate
            ' controller type. Opening a quote and its sections therefore means two events and two
            ' controllers in Items, not one screen with both.
            Case "aQuoteMaterials"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aQuoteMaterialsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aQuotePrices"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aQuotePricesWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aQuotes"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aQuotesWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aQuoteSections"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aQuoteSectionsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aQuoteSummary"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aQuoteSummaryWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aQuoteTemplates"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aQuoteTemplatesWorkWithController)().Show(args.Mode, args.PrimaryKey)

            Case "aReceivedOrder"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aReceivedOrderWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aSpools"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aSpoolsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aSpoolTests"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aSpoolTestsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aTests"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aTestsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aTestTypes"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aTestTypesWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aTraceability"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aTraceabilityWorkWithController)().Show(args.Mode, args.PrimaryKey)

            ' "aVariations" and "aVariationsSummary" both keep the plural inside the name.
            ' "aVariationSummary" would match neither, while "aWorkSummary" and "aHydroSummary"
            ' use a singular stem.
            Case "aVariationMaterials"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aVariationMaterialsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aVariations"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aVariationsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aVariationsSummary"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aVariationsSummaryWorkWithController)().Show(args.Mode, args.PrimaryKey)

            ' "aWeldEmployeeLink" spells Link in full while "aContactUserLnk" abbreviates it. Each
            ' publisher must use the spelling exactly as it stands in its label.
            Case "aWeldEmployeeLink"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aWeldEmployeeLinkWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aWelds"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aWeldsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aWeldTests"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aWeldTestsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aWeldTypes"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aWeldTypesWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aWorkHours"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aWorkHoursWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "aWorkSummary"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.aWorkSummaryWorkWithController)().Show(args.Mode, args.PrimaryKey)
            ' From here the labels begin with "x" rather than "a". The Select treats both groups
            ' alike; the prefix is simply part of the string that must match.
            Case "xAddresses"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xAddressesWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "xAddressTypes"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xAddressTypesWorkWithController)().Show(args.Mode, args.PrimaryKey)
            ' "xAttachment" and "xAttachmentType" are singular while "xAddressTypes" and
            ' "xCompanyTypes" are plural. A publisher sending "xAttachments" or "xAddressType"
            ' gets no screen and no error.
            Case "xAttachment"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xAttachmentWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "xAttachmentType"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xAttachmentTypeWorkWithController)().Show(args.Mode, args.PrimaryKey)

            Case "xCompanies"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xCompaniesWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "xCompanyTypes"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xCompanyTypesWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "xConfigurations"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xConfigurationsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "xContacts"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xContactsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "xCountries"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xCountriesWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "xDefaults"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xDefaultsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            ' "xDepartment" is also singular. The label must match the published name character
            ' for character, not the plural form used by most neighbouring labels.
            Case "xDepartment"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xDepartmentWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "xErrorLogging"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xErrorLoggingWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "xLicenses"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xLicensesWorkWithController)().Show(args.Mode, args.PrimaryKey)
            ' "xLicenses" and "xLicenseServer" open different controllers even though one name
            ' begins like the other. Only an exact match selects a branch.
            Case "xLicenseServer"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xLicenseServerWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "xPostcodes"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xPostcodesWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "xPrivileges"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xPrivilegesWorkWithController)().Show(args.Mode, args.PrimaryKey)
            ' "xSalutation" and "xStatus" are singular, and "xStates" and "xSuburbs" are plural.
            ' Two labels that differ only in their ending would still be distinct Cases, so a
            ' near-miss name opens nothing rather than the closest screen.
            Case "xSalutation"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xSalutationWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "xStates"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xStatesWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "xStatus"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xStatusWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "xSuburbs"
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xSuburbsWorkWithController)().Show(args.Mode, args.PrimaryKey)
            Case "xUsers"
                ' After any branch runs, control reaches End Select and the Sub returns with no
                ' result. A publisher cannot tell from this call whether a screen opened or the
                ' name matched no label.
                WorkItem.Items.AddNew(Of NetAdvantage.Controllers.xUsersWorkWithController)().Show(args.Mode, args.PrimaryKey)
        End Select
    End Sub


End Class

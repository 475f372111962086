Imports Infragistics.Win.UltraWinGrid
Imports DeKlarit.Win.UI
Imports DeKlarit.DataGridView.LookupEdition
Imports Deklarit.Practices.CompositeUI.WinForms
Imports DeKlarit.Library.Core.BusinessConfiguration

Namespace Constants
''' <summary>
''' These are Const fields, so each string is copied at build time into every assembly that reads
''' it. Changing a value means rebuilding every project that uses it. An assembly left unbuilt keeps
''' publishing or listening on the old string and no longer meets the screens that use the new one.
''' Const rather than Shared ReadOnly also keeps every name usable where the language demands a
''' constant expression, such as an attribute argument.
''' </summary>
Public Class EventNames

    ''' <summary>
    ''' Opening has one topic and no record-specific variants. The topic name alone therefore never
    ''' says which kind of record is wanted. Only the Updated and Displayed topics below are split
    ''' by record type.
    ''' </summary>
    Public Const OpenBusinessComponent As String = "topic://NetAdvantage/OpenBusinessComponent"
    ''' <summary>
    ''' This general Updated topic and the record-specific Updated topics further down are separate
    ''' strings. Nothing in this class links them to one another. Which one a screen publishes or
    ''' subscribes to is decided wherever the constant is used, so a screen has to pick the one its
    ''' partners use.
    ''' </summary>
    Public Const BusinessComponentUpdated As String = "topic://NetAdvantage/BusinessComponentUpdated"
    ''' <summary>
    ''' Displayed topics pair one for one with Updated topics. Every record name below appears
    ''' twice, on adjacent lines, once for Updated and once for Displayed. A new record type should
    ''' get both constants so that any screen can use either.
    ''' </summary>
    Public Const BusinessComponentDisplayed As String = "topic://NetAdvantage/BusinessComponentDisplayed"

    Public Const BusinessComponentUpdatedaChargeType As String = "topic://NetAdvantage/BusinessComponentUpdated/aChargeType"
    ''' <summary>
    ''' In every pair the Updated constant comes first and the Displayed one second, so the line
    ''' after an Updated constant is its partner with the same "/aChargeType" suffix.
    ''' </summary>
    Public Const BusinessComponentDisplayedaChargeType As String = "topic://NetAdvantage/BusinessComponentDisplayed/aChargeType"
    ''' <summary>
    ''' "aClientSupply" sorts after "aChargeType" because, ignoring case, the second letters decide,
    ''' and "h" comes before "l".
    ''' </summary>
    Public Const BusinessComponentUpdatedaClientSupply As String = "topic://NetAdvantage/BusinessComponentUpdated/aClientSupply"
    Public Const BusinessComponentDisplayedaClientSupply As String = "topic://NetAdvantage/BusinessComponentDisplayed/aClientSupply"
    ''' <summary>
    ''' "aConstructionCodes" precedes "aContactUserLnk" because "cons" and "cont" first differ at
    ''' "s" against "t". A new record beginning "aCon" is placed by the same letter-by-letter
    ''' comparison.
    ''' </summary>
    Public Const BusinessComponentUpdatedaConstructionCodes As String = "topic://NetAdvantage/BusinessComponentUpdated/aConstructionCodes"
    Public Const BusinessComponentDisplayedaConstructionCodes As String = "topic://NetAdvantage/BusinessComponentDisplayed/aConstructionCodes"
    ''' <summary>
    ''' The record name in this pair ends in "Lnk", while the weld employee pair ends in "Link".
    ''' Each string must be used exactly as written, because a topic spelled any other way is a
    ''' different topic.
    ''' </summary>
    Public Const BusinessComponentUpdatedaContactUserLnk As String = "topic://NetAdvantage/BusinessComponentUpdated/aContactUserLnk"
    ''' <summary>
    ''' The Displayed partner carries the same "Lnk" ending as the Updated constant above it, so
    ''' both halves of this pair are spelled alike.
    ''' </summary>
    Public Const BusinessComponentDisplayedaContactUserLnk As String = "topic://NetAdvantage/BusinessComponentDisplayed/aContactUserLnk"
    ''' <summary>
    ''' "aEmployeeProcedures" and the later "aProcedures" are separate suffixes and therefore
    ''' different topic strings, so a screen has to use the exact record name its partners use.
    ''' </summary>
    Public Const BusinessComponentUpdatedaEmployeeProcedures As String = "topic://NetAdvantage/BusinessComponentUpdated/aEmployeeProcedures"
    Public Const BusinessComponentDisplayedaEmployeeProcedures As String = "topic://NetAdvantage/BusinessComponentDisplayed/aEmployeeProcedures"
    ''' <summary>
    ''' "aEquipment" comes after "aEmployeeProcedures" because their second letters, "m" and "q",
    ''' decide the order.
    ''' </summary>
    Public Const BusinessComponentUpdatedaEquipment As String = "topic://NetAdvantage/BusinessComponentUpdated/aEquipment"
    Public Const BusinessComponentDisplayedaEquipment As String = "topic://NetAdvantage/BusinessComponentDisplayed/aEquipment"
    ''' <summary>
    ''' The Hydro pair and the Work pair at the end of this group follow the same Hours-then-Summary
    ''' pattern, but each is its own record name with its own two topics.
    ''' </summary>
    Public Const BusinessComponentUpdatedaHydroHours As String = "topic://NetAdvantage/BusinessComponentUpdated/aHydroHours"
    Public Const BusinessComponentDisplayedaHydroHours As String = "topic://NetAdvantage/BusinessComponentDisplayed/aHydroHours"
    Public Const BusinessComponentUpdatedaHydroSummary As String = "topic://NetAdvantage/BusinessComponentUpdated/aHydroSummary"
    Public Const BusinessComponentDisplayedaHydroSummary As String = "topic://NetAdvantage/BusinessComponentDisplayed/aHydroSummary"
    ''' <summary>
    ''' "aInventory" sits before "aInvoices" because "inve" and "invo" first differ at "e" against
    ''' "o".
    ''' </summary>
    Public Const BusinessComponentUpdatedaInventory As String = "topic://NetAdvantage/BusinessComponentUpdated/aInventory"
    Public Const BusinessComponentDisplayedaInventory As String = "topic://NetAdvantage/BusinessComponentDisplayed/aInventory"
    Public Const BusinessComponentUpdatedaInvoices As String = "topic://NetAdvantage/BusinessComponentUpdated/aInvoices"
    Public Const BusinessComponentDisplayedaInvoices As String = "topic://NetAdvantage/BusinessComponentDisplayed/aInvoices"
    ''' <summary>
    ''' "aJobParts", "aOrderParts" and "aParts" are three different suffixes, so a constant for one
    ''' never equals the string of another.
    ''' </summary>
    Public Const BusinessComponentUpdatedaJobParts As String = "topic://NetAdvantage/BusinessComponentUpdated/aJobParts"
    Public Const BusinessComponentDisplayedaJobParts As String = "topic://NetAdvantage/BusinessComponentDisplayed/aJobParts"
    ''' <summary>
    ''' "aJobs" comes before "aJobSections" only because case is ignored. Lower-cased, "jobs" is the
    ''' leading part of "jobsections" and the shorter string goes first. A case-sensitive ordinal
    ''' comparison would put the capital "S" ahead of the small "s" and reverse the two.
    ''' </summary>
    Public Const BusinessComponentUpdatedaJobs As String = "topic://NetAdvantage/BusinessComponentUpdated/aJobs"
    Public Const BusinessComponentDisplayedaJobs As String = "topic://NetAdvantage/BusinessComponentDisplayed/aJobs"
    ''' <summary>
    ''' Ignoring case, "aJobs" is also the start of "aJobSections", so code that matched topics by
    ''' prefix rather than by the whole string would catch both records.
    ''' </summary>
    Public Const BusinessComponentUpdatedaJobSections As String = "topic://NetAdvantage/BusinessComponentUpdated/aJobSections"
    Public Const BusinessComponentDisplayedaJobSections As String = "topic://NetAdvantage/BusinessComponentDisplayed/aJobSections"
    ''' <summary>
    ''' "aJobTests" follows "aJobSections" because after "job" the letters "s" and "t" decide. It is
    ''' a different suffix from "aSpoolTests", "aWeldTests" and "aTests" further down.
    ''' </summary>
    Public Const BusinessComponentUpdatedaJobTests As String = "topic://NetAdvantage/BusinessComponentUpdated/aJobTests"
    Public Const BusinessComponentDisplayedaJobTests As String = "topic://NetAdvantage/BusinessComponentDisplayed/aJobTests"
    Public Const BusinessComponentUpdatedaLocations As String = "topic://NetAdvantage/BusinessComponentUpdated/aLocations"
    Public Const BusinessComponentDisplayedaLocations As String = "topic://NetAdvantage/BusinessComponentDisplayed/aLocations"
    ''' <summary>
    ''' "aMaterials" precedes "aMeasureUnits" on their second letters, "a" against "e". It is also
    ''' distinct from "aQuoteMaterials" and "aVariationMaterials".
    ''' </summary>
    Public Const BusinessComponentUpdatedaMaterials As String = "topic://NetAdvantage/BusinessComponentUpdated/aMaterials"
    Public Const BusinessComponentDisplayedaMaterials As String = "topic://NetAdvantage/BusinessComponentDisplayed/aMaterials"
    Public Const BusinessComponentUpdatedaMeasureUnits As String = "topic://NetAdvantage/BusinessComponentUpdated/aMeasureUnits"
    Public Const BusinessComponentDisplayedaMeasureUnits As String = "topic://NetAdvantage/BusinessComponentDisplayed/aMeasureUnits"
    ''' <summary>
    ''' "aNDTRequest" keeps its capital letters in both the identifier and the string. Under the
    ''' case-insensitive ordering it reads as "ndtrequest" and lands between "aMeasureUnits" and
    ''' "aOrderJobs".
    ''' </summary>
    Public Const BusinessComponentUpdatedaNDTRequest As String = "topic://NetAdvantage/BusinessComponentUpdated/aNDTRequest"
    Public Const BusinessComponentDisplayedaNDTRequest As String = "topic://NetAdvantage/BusinessComponentDisplayed/aNDTRequest"
    ''' <summary>
    ''' The four Order record names run "aOrderJobs", "aOrderParts", "aOrders", "aOrderSuppliers".
    ''' The letters "j", "p" and "s" order the first three, and "aOrders" precedes "aOrderSuppliers"
    ''' because lower-cased "orders" is the leading part of "ordersuppliers".
    ''' </summary>
    Public Const BusinessComponentUpdatedaOrderJobs As String = "topic://NetAdvantage/BusinessComponentUpdated/aOrderJobs"
    Public Const BusinessComponentDisplayedaOrderJobs As String = "topic://NetAdvantage/BusinessComponentDisplayed/aOrderJobs"
    Public Const BusinessComponentUpdatedaOrderParts As String = "topic://NetAdvantage/BusinessComponentUpdated/aOrderParts"
    Public Const BusinessComponentDisplayedaOrderParts As String = "topic://NetAdvantage/BusinessComponentDisplayed/aOrderParts"
    ''' <summary>
    ''' "aOrders" is plural while "aReceivedOrder" further down is singular, so each suffix must be
    ''' copied exactly as it stands in its constant.
    ''' </summary>
    Public Const BusinessComponentUpdatedaOrders As String = "topic://NetAdvantage/BusinessComponentUpdated/aOrders"
    Public Const BusinessComponentDisplayedaOrders As String = "topic://NetAdvantage/BusinessComponentDisplayed/aOrders"
    Public Const BusinessComponentUpdatedaOrderSuppliers As String = "topic://NetAdvantage/BusinessComponentUpdated/aOrderSuppliers"
    Public Const BusinessComponentDisplayedaOrderSuppliers As String = "topic://NetAdvantage/BusinessComponentDisplayed/aOrderSuppliers"
    ''' <summary>
    ''' "aPartCategories" precedes "aParts" because "partc" and "parts" differ at "c" against "s".
    ''' "aParts" precedes "aPasses" on "r" against "s".
    ''' </summary>
    Public Const BusinessComponentUpdatedaPartCategories As String = "topic://NetAdvantage/BusinessComponentUpdated/aPartCategories"
    Public Const BusinessComponentDisplayedaPartCategories As String = "topic://NetAdvantage/BusinessComponentDisplayed/aPartCategories"
    Public Const BusinessComponentUpdatedaParts As String = "topic://NetAdvantage/BusinessComponentUpdated/aParts"
    Public Const BusinessComponentDisplayedaParts As String = "topic://NetAdvantage/BusinessComponentDisplayed/aParts"
    Public Const BusinessComponentUpdatedaPasses As String = "topic://NetAdvantage/BusinessComponentUpdated/aPasses"
    Public Const BusinessComponentDisplayedaPasses As String = "topic://NetAdvantage/BusinessComponentDisplayed/aPasses"
    ''' <summary>
    ''' "aProcedures" precedes "aProcesses" because the record names first differ at their sixth
    ''' letter, "d" against "s".
    ''' </summary>
    Public Const BusinessComponentUpdatedaProcedures As String = "topic://NetAdvantage/BusinessComponentUpdated/aProcedures"
    Public Const BusinessComponentDisplayedaProcedures As String = "topic://NetAdvantage/BusinessComponentDisplayed/aProcedures"
    Public Const BusinessComponentUpdatedaProcesses As String = "topic://NetAdvantage/BusinessComponentUpdated/aProcesses"
    Public Const BusinessComponentDisplayedaProcesses As String = "topic://NetAdvantage/BusinessComponentDisplayed/aProcesses"
    ''' <summary>
    ''' The six Quote record names run Materials, Prices, s, Sections, Summary, Templates. "aQuotes"
    ''' precedes "aQuoteSections" only when case is ignored, and "aQuoteSections" precedes
    ''' "aQuoteSummary" on "e" against "u".
    ''' </summary>
    Public Const BusinessComponentUpdatedaQuoteMaterials As String = "topic://NetAdvantage/BusinessComponentUpdated/aQuoteMaterials"
    Public Const BusinessComponentDisplayedaQuoteMaterials As String = "topic://NetAdvantage/BusinessComponentDisplayed/aQuoteMaterials"
    Public Const BusinessComponentUpdatedaQuotePrices As String = "topic://NetAdvantage/BusinessComponentUpdated/aQuotePrices"
    Public Const BusinessComponentDisplayedaQuotePrices As String = "topic://NetAdvantage/BusinessComponentDisplayed/aQuotePrices"
    Public Const BusinessComponentUpdatedaQuotes As String = "topic://NetAdvantage/BusinessComponentUpdated/aQuotes"
    Public Const BusinessComponentDisplayedaQuotes As String = "topic://NetAdvantage/BusinessComponentDisplayed/aQuotes"
    Public Const BusinessComponentUpdatedaQuoteSections As String = "topic://NetAdvantage/BusinessComponentUpdated/aQuoteSections"
    Public Const BusinessComponentDisplayedaQuoteSections As String = "topic://NetAdvantage/BusinessComponentDisplayed/aQuoteSections"
    ''' <summary>
    ''' "aQuoteSummary" keeps "Quote" singular before "Summary", while "aVariationsSummary" keeps
    ''' "Variations" plural. The spelling of each summary record therefore has to be copied rather
    ''' than inferred from its neighbours.
    ''' </summary>
    Public Const BusinessComponentUpdatedaQuoteSummary As String = "topic://NetAdvantage/BusinessComponentUpdated/aQuoteSummary"
    Public Const BusinessComponentDisplayedaQuoteSummary As String = "topic://NetAdvantage/BusinessComponentDisplayed/aQuoteSummary"
    Public Const BusinessComponentUpdatedaQuoteTemplates As String = "topic://NetAdvantage/BusinessComponentUpdated/aQuoteTemplates"
    Public Const BusinessComponentDisplayedaQuoteTemplates As String = "topic://NetAdvantage/BusinessComponentDisplayed/aQuoteTemplates"
    ''' <summary>
    ''' "aReceivedOrder" is its own record name and shares no topic string with "aOrders".
    ''' </summary>
    Public Const BusinessComponentUpdatedaReceivedOrder As String = "topic://NetAdvantage/BusinessComponentUpdated/aReceivedOrder"
    Public Const BusinessComponentDisplayedaReceivedOrder As String = "topic://NetAdvantage/BusinessComponentDisplayed/aReceivedOrder"
    ''' <summary>
    ''' "aSpools" precedes "aSpoolTests" because, after the shared "spool", the letters are "s"
    ''' against "t".
    ''' </summary>
    Public Const BusinessComponentUpdatedaSpools As String = "topic://NetAdvantage/BusinessComponentUpdated/aSpools"
    Public Const BusinessComponentDisplayedaSpools As String = "topic://NetAdvantage/BusinessComponentDisplayed/aSpools"
    Public Const BusinessComponentUpdatedaSpoolTests As String = "topic://NetAdvantage/BusinessComponentUpdated/aSpoolTests"
    Public Const BusinessComponentDisplayedaSpoolTests As String = "topic://NetAdvantage/BusinessComponentDisplayed/aSpoolTests"
    ''' <summary>
    ''' "aTests" precedes "aTestTypes" only because case is ignored: "tests" and "testt" differ at
    ''' "s" against "t". A case-sensitive ordinal comparison would put the capital "T" ahead of the
    ''' small "s".
    ''' </summary>
    Public Const BusinessComponentUpdatedaTests As String = "topic://NetAdvantage/BusinessComponentUpdated/aTests"
    Public Const BusinessComponentDisplayedaTests As String = "topic://NetAdvantage/BusinessComponentDisplayed/aTests"
    Public Const BusinessComponentUpdatedaTestTypes As String = "topic://NetAdvantage/BusinessComponentUpdated/aTestTypes"
    Public Const BusinessComponentDisplayedaTestTypes As String = "topic://NetAdvantage/BusinessComponentDisplayed/aTestTypes"
    ''' <summary>
    ''' "aTraceability" follows "aTestTypes" on the second letters, "e" against "r".
    ''' </summary>
    Public Const BusinessComponentUpdatedaTraceability As String = "topic://NetAdvantage/BusinessComponentUpdated/aTraceability"
    Public Const BusinessComponentDisplayedaTraceability As String = "topic://NetAdvantage/BusinessComponentDisplayed/aTraceability"
    ''' <summary>
    ''' "aVariationMaterials" precedes "aVariations" on "m" against "s". "aVariations" is an exact,
    ''' case-sensitive leading part of "aVariationsSummary", so the shorter name sorts first.
    ''' </summary>
    Public Const BusinessComponentUpdatedaVariationMaterials As String = "topic://NetAdvantage/BusinessComponentUpdated/aVariationMaterials"
    Public Const BusinessComponentDisplayedaVariationMaterials As String = "topic://NetAdvantage/BusinessComponentDisplayed/aVariationMaterials"
    ''' <summary>
    ''' Because "aVariations" exactly begins "aVariationsSummary", a starts-with check on topics
    ''' would confuse the two. Only whole-string equality keeps them apart.
    ''' </summary>
    Public Const BusinessComponentUpdatedaVariations As String = "topic://NetAdvantage/BusinessComponentUpdated/aVariations"
    Public Const BusinessComponentDisplayedaVariations As String = "topic://NetAdvantage/BusinessComponentDisplayed/aVariations"
    Public Const BusinessComponentUpdatedaVariationsSummary As String = "topic://NetAdvantage/BusinessComponentUpdated/aVariationsSummary"
    Public Const BusinessComponentDisplayedaVariationsSummary As String = "topic://NetAdvantage/BusinessComponentDisplayed/aVariationsSummary"
    ''' <summary>
    ''' "aWeldEmployeeLink" comes before "aWelds" because after "weld" the letters are "e" against
    ''' "s".
    ''' </summary>
    Public Const BusinessComponentUpdatedaWeldEmployeeLink As String = "topic://NetAdvantage/BusinessComponentUpdated/aWeldEmployeeLink"
    Public Const BusinessComponentDisplayedaWeldEmployeeLink As String = "topic://NetAdvantage/BusinessComponentDisplayed/aWeldEmployeeLink"
    ''' <summary>
    ''' "aWelds" precedes "aWeldTests" on "s" against "t", and "aWeldTests" precedes "aWeldTypes" on
    ''' "e" against "y".
    ''' </summary>
    Public Const BusinessComponentUpdatedaWelds As String = "topic://NetAdvantage/BusinessComponentUpdated/aWelds"
    Public Const BusinessComponentDisplayedaWelds As String = "topic://NetAdvantage/BusinessComponentDisplayed/aWelds"
    Public Const BusinessComponentUpdatedaWeldTests As String = "topic://NetAdvantage/BusinessComponentUpdated/aWeldTests"
    Public Const BusinessComponentDisplayedaWeldTests As String = "topic://NetAdvantage/BusinessComponentDisplayed/aWeldTests"
    Public Const BusinessComponentUpdatedaWeldTypes As String = "topic://NetAdvantage/BusinessComponentUpdated/aWeldTypes"
    Public Const BusinessComponentDisplayedaWeldTypes As String = "topic://NetAdvantage/BusinessComponentDisplayed/aWeldTypes"
    ''' <summary>
    ''' The a-group holds 48 record names, each with both topics, so 96 constants lie between the
    ''' three general topics and the first x-prefixed pair.
    ''' </summary>
    Public Const BusinessComponentUpdatedaWorkHours As String = "topic://NetAdvantage/BusinessComponentUpdated/aWorkHours"
    Public Const BusinessComponentDisplayedaWorkHours As String = "topic://NetAdvantage/BusinessComponentDisplayed/aWorkHours"
    Public Const BusinessComponentUpdatedaWorkSummary As String = "topic://NetAdvantage/BusinessComponentUpdated/aWorkSummary"
    Public Const BusinessComponentDisplayedaWorkSummary As String = "topic://NetAdvantage/BusinessComponentDisplayed/aWorkSummary"
    ''' <summary>
    ''' From here on, the record names start with "x" instead of "a". The prefix is part of each
    ''' topic string, so it must never be dropped or swapped when referring to these records. Within
    ''' each prefix group, the entries are sorted alphabetically by record name, ignoring case.
    ''' Keeping that order makes a repeated record name easy to spot. Two constants holding the same
    ''' string would compile without complaint and silently become two names for one topic.
    ''' </summary>
    Public Const BusinessComponentUpdatedxAddresses As String = "topic://NetAdvantage/BusinessComponentUpdated/xAddresses"
    ''' <summary>
    ''' "xAddresses" precedes "xAddressTypes" because, lower-cased, they first differ at "e" against
    ''' "t".
    ''' </summary>
    Public Const BusinessComponentDisplayedxAddresses As String = "topic://NetAdvantage/BusinessComponentDisplayed/xAddresses"
    ''' <summary>
    ''' "xAddressTypes" and "xCompanyTypes" end in plural Types, while "xAttachmentType" and
    ''' "aChargeType" end in singular Type, so the ending of each type record has to be copied as
    ''' written.
    ''' </summary>
    Public Const BusinessComponentUpdatedxAddressTypes As String = "topic://NetAdvantage/BusinessComponentUpdated/xAddressTypes"
    Public Const BusinessComponentDisplayedxAddressTypes As String = "topic://NetAdvantage/BusinessComponentDisplayed/xAddressTypes"
    ''' <summary>
    ''' "xAttachment" is an exact leading part of "xAttachmentType". The shorter name therefore
    ''' sorts first, and only whole-string comparison separates the two topics.
    ''' </summary>
    Public Const BusinessComponentUpdatedxAttachment As String = "topic://NetAdvantage/BusinessComponentUpdated/xAttachment"
    Public Const BusinessComponentDisplayedxAttachment As String = "topic://NetAdvantage/BusinessComponentDisplayed/xAttachment"
    Public Const BusinessComponentUpdatedxAttachmentType As String = "topic://NetAdvantage/BusinessComponentUpdated/xAttachmentType"
    Public Const BusinessComponentDisplayedxAttachmentType As String = "topic://NetAdvantage/BusinessComponentDisplayed/xAttachmentType"
    ''' <summary>
    ''' "xCompanies" precedes "xCompanyTypes" because "compani" and "company" first differ at "i"
    ''' against "y".
    ''' </summary>
    Public Const BusinessComponentUpdatedxCompanies As String = "topic://NetAdvantage/BusinessComponentUpdated/xCompanies"
    Public Const BusinessComponentDisplayedxCompanies As String = "topic://NetAdvantage/BusinessComponentDisplayed/xCompanies"
    Public Const BusinessComponentUpdatedxCompanyTypes As String = "topic://NetAdvantage/BusinessComponentUpdated/xCompanyTypes"
    Public Const BusinessComponentDisplayedxCompanyTypes As String = "topic://NetAdvantage/BusinessComponentDisplayed/xCompanyTypes"
    ''' <summary>
    ''' "xConfigurations", "xContacts" and "xCountries" take their order from "conf", "cont" and
    ''' "cou".
    ''' </summary>
    Public Const BusinessComponentUpdatedxConfigurations As String = "topic://NetAdvantage/BusinessComponentUpdated/xConfigurations"
    Public Const BusinessComponentDisplayedxConfigurations As String = "topic://NetAdvantage/BusinessComponentDisplayed/xConfigurations"
    ''' <summary>
    ''' "xContacts" is a separate record name from "aContactUserLnk" in the a-group. The different
    ''' prefix and ending make them unrelated topic strings.
    ''' </summary>
    Public Const BusinessComponentUpdatedxContacts As String = "topic://NetAdvantage/BusinessComponentUpdated/xContacts"
    Public Const BusinessComponentDisplayedxContacts As String = "topic://NetAdvantage/BusinessComponentDisplayed/xContacts"
    Public Const BusinessComponentUpdatedxCountries As String = "topic://NetAdvantage/BusinessComponentUpdated/xCountries"
    Public Const BusinessComponentDisplayedxCountries As String = "topic://NetAdvantage/BusinessComponentDisplayed/xCountries"
    ''' <summary>
    ''' "xDefaults" precedes "xDepartment" on "f" against "p". "xDepartment" is singular and must
    ''' stay so in both strings.
    ''' </summary>
    Public Const BusinessComponentUpdatedxDefaults As String = "topic://NetAdvantage/BusinessComponentUpdated/xDefaults"
    Public Const BusinessComponentDisplayedxDefaults As String = "topic://NetAdvantage/BusinessComponentDisplayed/xDefaults"
    Public Const BusinessComponentUpdatedxDepartment As String = "topic://NetAdvantage/BusinessComponentUpdated/xDepartment"
    Public Const BusinessComponentDisplayedxDepartment As String = "topic://NetAdvantage/BusinessComponentDisplayed/xDepartment"
    Public Const BusinessComponentUpdatedxErrorLogging As String = "topic://NetAdvantage/BusinessComponentUpdated/xErrorLogging"
    Public Const BusinessComponentDisplayedxErrorLogging As String = "topic://NetAdvantage/BusinessComponentDisplayed/xErrorLogging"
    ''' <summary>
    ''' Ignoring case, "xLicenses" is the leading part of "xLicenseServer", which is why it sorts
    ''' first. In the strings themselves, the letter after "License" is a small "s" in one and a
    ''' capital "S" in the other.
    ''' </summary>
    Public Const BusinessComponentUpdatedxLicenses As String = "topic://NetAdvantage/BusinessComponentUpdated/xLicenses"
    Public Const BusinessComponentDisplayedxLicenses As String = "topic://NetAdvantage/BusinessComponentDisplayed/xLicenses"
    Public Const BusinessComponentUpdatedxLicenseServer As String = "topic://NetAdvantage/BusinessComponentUpdated/xLicenseServer"
    Public Const BusinessComponentDisplayedxLicenseServer As String = "topic://NetAdvantage/BusinessComponentDisplayed/xLicenseServer"
    ''' <summary>
    ''' "xPostcodes" precedes "xPrivileges" on "o" against "r".
    ''' </summary>
    Public Const BusinessComponentUpdatedxPostcodes As String = "topic://NetAdvantage/BusinessComponentUpdated/xPostcodes"
    Public Const BusinessComponentDisplayedxPostcodes As String = "topic://NetAdvantage/BusinessComponentDisplayed/xPostcodes"
    Public Const BusinessComponentUpdatedxPrivileges As String = "topic://NetAdvantage/BusinessComponentUpdated/xPrivileges"
    Public Const BusinessComponentDisplayedxPrivileges As String = "topic://NetAdvantage/BusinessComponentDisplayed/xPrivileges"
    ''' <summary>
    ''' "xSalutation" is singular and precedes "xStates" and "xStatus" on "a" against "t".
    ''' </summary>
    Public Const BusinessComponentUpdatedxSalutation As String = "topic://NetAdvantage/BusinessComponentUpdated/xSalutation"
    Public Const BusinessComponentDisplayedxSalutation As String = "topic://NetAdvantage/BusinessComponentDisplayed/xSalutation"
    ''' <summary>
    ''' "xStates" and "xStatus" differ only at the fifth letter of the record name, "e" against "u".
    ''' A one-letter slip therefore turns one valid topic into the other.
    ''' </summary>
    Public Const BusinessComponentUpdatedxStates As String = "topic://NetAdvantage/BusinessComponentUpdated/xStates"
    Public Const BusinessComponentDisplayedxStates As String = "topic://NetAdvantage/BusinessComponentDisplayed/xStates"
    ''' <summary>
    ''' Visual Basic identifiers ignore case, so a new record name that differs from an existing one
    ''' only in letter case cannot get its own constants. Its identifiers would clash with these at
    ''' compile time even though the topic strings would differ.
    ''' </summary>
    Public Const BusinessComponentUpdatedxStatus As String = "topic://NetAdvantage/BusinessComponentUpdated/xStatus"
    Public Const BusinessComponentDisplayedxStatus As String = "topic://NetAdvantage/BusinessComponentDisplayed/xStatus"
    ''' <summary>
    ''' "xSuburbs" follows "xStatus" on "t" against "u", and "xUsers" comes after it because "s"
    ''' precedes "u".
    ''' </summary>
    Public Const BusinessComponentUpdatedxSuburbs As String = "topic://NetAdvantage/BusinessComponentUpdated/xSuburbs"
    Public Const BusinessComponentDisplayedxSuburbs As String = "topic://NetAdvantage/BusinessComponentDisplayed/xSuburbs"
    ''' <summary>
    ''' xUsers is last only because of alphabetical order. A new x-prefixed record type belongs at
    ''' its sorted position, not automatically after this pair.
    ''' </summary>
    Public Const BusinessComponentUpdatedxUsers As String = "topic://NetAdvantage/BusinessComponentUpdated/xUsers"
    ''' <summary>
    ''' The x-group holds 21 record names, each with an Updated and a Displayed constant. With the
    ''' a-group's 48 names and the three general topics, the class declares 141 constants.
    ''' </summary>
    Public Const BusinessComponentDisplayedxUsers As String = "topic://NetAdvantage/BusinessComponentDisplayed/xUsers"

End Class
End Namespace

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI
Imports DeKlarit.Win.Base
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Commands


''' <summary>
''' Work item that owns the main menu. It holds two folders and one command definition per screen.
''' The constructor collects them, and they are handed to the navigation adapter only when the work
''' item runs.
''' </summary>
Public Class MainWorkItem
    Inherits WorkItem

#Region " Constructor "
    ''' <summary>
    ''' Only fills m_UICommandDefinitionContainer. The service properties below are set by
    ''' injection, which cannot happen before the constructor returns, so MenuEntryAdapter is still
    ''' Nothing here and nothing can be shown from this method. Site can be read here because it
    ''' returns a constant and reads no field.
    ''' </summary>
    Public Sub New()

        ' Begin Code - do not modify
        m_UICommandDefinitionContainer = New UICommandDefinitionContainer((Me))
        ' Folder entries take Site alone as their parent, so this folder sits directly under
        ' "MainMenu". Child entries append this id to Site to form their parent path
        ' "MainMenu.BusinessComponents". Renaming the id means changing the third argument of
        ' every entry that uses this folder.
        m_UICommandDefinitionContainer.Add(New UICommandDefinition("BusinessComponents", StringResources.MenuBusinessComponentsFolderMenu, Site & "", 0, False, True))
        ' End Begin Code

        ' Begin Delete Me
        ' MenuEntries Deklarit Business Components
        Dim lShortCutKey As System.Nullable(Of System.Windows.Forms.Keys)

        ' MenuEntries Deklarit custom Business Components
        ' End Delete Me


m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aChargeTypeCommand", StringResources.aChargeTypeDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aChargeType.Select"))
' Every entry follows one pattern built from the entity name. For aJobs that is the id
' "ValtatiaGeneric.aJobsCommand", the caption StringResources.aJobsDescription, the parent
' "MainMenu.BusinessComponents", the value 11 and the command "aJobs.Select". Only the
' StringResources member is checked by the compiler. A typo in the id or in the command string
' compiles without error.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aClientSupplyCommand", StringResources.aClientSupplyDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aClientSupply.Select"))
' lShortCutKey is never assigned, so every entry in both folders receives Nothing for its
' shortcut. It is declared inside the block marked Delete Me but read by every line after that
' block. Removing the block as marked would leave these lines without a declaration.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aConstructionCodesCommand", StringResources.aConstructionCodesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aConstructionCodes.Select"))
' Every entry in the BusinessComponents folder passes 11 and every entry in the DataProviders
' folder passes 13. A new entry should use the value of the folder it goes into.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aContactUserLnkCommand", StringResources.aContactUserLnkDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aContactUserLnk.Select"))
' The entity name aEmployeeProcedures appears three times on this line: in the id, in the
' StringResources member and in the command "aEmployeeProcedures.Select". Each copy is edited on
' its own. The DataProviders folder has three lines built on related names,
' avwc1EmployeeProcedures, avwcEmployeeProcedures and avwEmployeeProcedures, and none of them
' changes when this line does.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aEmployeeProceduresCommand", StringResources.aEmployeeProceduresDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aEmployeeProcedures.Select"))
' The caption argument is evaluated here, while the constructor runs, by reading
' StringResources.aEquipmentDescription. To change the displayed text, edit the resource; the id
' and the command string can stay as they are.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aEquipmentCommand", StringResources.aEquipmentDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aEquipment.Select"))
' aHydroHours has a DataProviders counterpart, avwHydroHours. Turning a copy of this line into
' that one takes five edits: the prefix in the id, in the StringResources member and in the
' command, then the parent suffix ".DataProviders" and the value 13.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aHydroHoursCommand", StringResources.aHydroHoursDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aHydroHours.Select"))
' The two folders do not pair one to one. aHydroSummary has avwHydroSummary in the other folder,
' but avwHydroSummaryGetID further down has no entry here, so the two lists cannot be checked
' against each other by position.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aHydroSummaryCommand", StringResources.aHydroSummaryDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aHydroSummary.Select"))
' With case ignored, aInventory comes before aInvoices because the two names first differ at the
' fifth character, where e sorts before o.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aInventoryCommand", StringResources.aInventoryDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aInventory.Select"))
' The 11 is a literal repeated on every BusinessComponents line rather than a shared constant.
' Changing it for the whole folder means editing each line one by one.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aInvoicesCommand", StringResources.aInvoicesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aInvoices.Select"))
' Assigning a key to lShortCutKey between two lines would hand that key to every later entry in
' both folders, not to one entry. A key meant for a single entry belongs in that line's own fifth
' argument.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aJobPartsCommand", StringResources.aJobPartsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aJobParts.Select"))
' Entries run in case-insensitive alphabetical order of entity name, as in aJobParts, aJobs,
' aJobSections. Placing a new entry by name keeps duplicates easy to spot. At present no two
' entries share an id or a command name.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aJobsCommand", StringResources.aJobsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aJobs.Select"))
' aJobSections sorts after aJobs because, with case ignored, "ajobs" is a prefix of
' "ajobsections", and a name that is a prefix of a longer one comes first.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aJobSectionsCommand", StringResources.aJobSectionsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aJobSections.Select"))
' aJobTests, aSpoolTests and aWeldTests all end in the plural Tests, and the id appends Command
' after it, giving for example "ValtatiaGeneric.aJobTestsCommand". The plural must match in the
' id, the resource member and the command of the same line.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aJobTestsCommand", StringResources.aJobTestsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aJobTests.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aLocationsCommand", StringResources.aLocationsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aLocations.Select"))
' aMaterials and aMeasureUnits each have an avw line with the same stem under DataProviders. Each
' of these lines is a separate Add call, so either one can be removed or renamed without affecting
' its partner.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aMaterialsCommand", StringResources.aMaterialsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aMaterials.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aMeasureUnitsCommand", StringResources.aMeasureUnitsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aMeasureUnits.Select"))
' Visual Basic ignores case in the StringResources member name. The id and the command, however,
' are string literals, so their capitals, such as NDT here, are kept exactly as typed.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aNDTRequestCommand", StringResources.aNDTRequestDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aNDTRequest.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aOrderJobsCommand", StringResources.aOrderJobsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aOrderJobs.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aOrderPartsCommand", StringResources.aOrderPartsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aOrderParts.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aOrdersCommand", StringResources.aOrdersDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aOrders.Select"))
' aOrders sorts before aOrderSuppliers because, with case ignored, "aorders" is a prefix of
' "aordersuppliers". The same comparison puts aOrderParts ahead of both, since p comes before s.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aOrderSuppliersCommand", StringResources.aOrderSuppliersDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aOrderSuppliers.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aPartCategoriesCommand", StringResources.aPartCategoriesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aPartCategories.Select"))
' aPartCategories comes before aParts because the next characters after "apart" are c and s.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aPartsCommand", StringResources.aPartsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aParts.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aPassesCommand", StringResources.aPassesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aPasses.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aProceduresCommand", StringResources.aProceduresDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aProcedures.Select"))
' aProcedures and aProcesses share "aProce" and first differ at d against s, which fixes their
' order.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aProcessesCommand", StringResources.aProcessesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aProcesses.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aQuoteMaterialsCommand", StringResources.aQuoteMaterialsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aQuoteMaterials.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aQuotePricesCommand", StringResources.aQuotePricesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aQuotePrices.Select"))
' aQuotes sits between aQuotePrices and aQuoteSections. After "aquote", p comes before s, and
' "aquotes" is a prefix of "aquotesections".
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aQuotesCommand", StringResources.aQuotesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aQuotes.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aQuoteSectionsCommand", StringResources.aQuoteSectionsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aQuoteSections.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aQuoteSummaryCommand", StringResources.aQuoteSummaryDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aQuoteSummary.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aQuoteTemplatesCommand", StringResources.aQuoteTemplatesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aQuoteTemplates.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aReceivedOrderCommand", StringResources.aReceivedOrderDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aReceivedOrder.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aSpoolsCommand", StringResources.aSpoolsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aSpools.Select"))
' aSpoolTests follows aSpools because "aspools" and "aspooltests" first differ at their seventh
' character, s against t.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aSpoolTestsCommand", StringResources.aSpoolTestsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aSpoolTests.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aTestsCommand", StringResources.aTestsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aTests.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aTestTypesCommand", StringResources.aTestTypesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aTestTypes.Select"))
' aTraceability matches avwTraceability in the other folder. The two ids differ only by the vw
' after the leading a, so a copy that loses those letters would duplicate this line's id.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aTraceabilityCommand", StringResources.aTraceabilityDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aTraceability.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aVariationMaterialsCommand", StringResources.aVariationMaterialsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aVariationMaterials.Select"))
' These lines spell the stem Variations in aVariations and aVariationsSummary but Variation in
' aVariationMaterials. The DataProviders lines use avwVariation and avwVariationSummary. Each
' StringResources member must be written the way its own line spells it, or the line does not
' compile.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aVariationsCommand", StringResources.aVariationsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aVariations.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aVariationsSummaryCommand", StringResources.aVariationsSummaryDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aVariationsSummary.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aWeldEmployeeLinkCommand", StringResources.aWeldEmployeeLinkDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aWeldEmployeeLink.Select"))
' aWelds falls between aWeldEmployeeLink and aWeldTests because the letters after "aweld" are e, s
' and t.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aWeldsCommand", StringResources.aWeldsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aWelds.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aWeldTestsCommand", StringResources.aWeldTestsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aWeldTests.Select"))
' aWeldTypes follows aWeldTests since "aweldte" and "aweldty" differ at e against y.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aWeldTypesCommand", StringResources.aWeldTypesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aWeldTypes.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aWorkHoursCommand", StringResources.aWorkHoursDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aWorkHours.Select"))
' aWorkHours and aWorkSummary close the a entries. With case ignored, every name beginning with x
' sorts after every name beginning with a, so the x lines follow in one run.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.aWorkSummaryCommand", StringResources.aWorkSummaryDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "aWorkSummary.Select"))
' The x entries go into the same folder as the a entries. The folder is set only by the third
' argument, never by the prefix of the name.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xAddressesCommand", StringResources.xAddressesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xAddresses.Select"))
' xAddresses comes before xAddressTypes because "xaddresse" and "xaddresst" differ at e against t.
' The comparable DataProviders names are vwAddress and vwAddressTypes, singular in the first, so x
' and vw names cannot be derived from each other by swapping prefixes.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xAddressTypesCommand", StringResources.xAddressTypesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xAddressTypes.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xAttachmentCommand", StringResources.xAttachmentDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xAttachment.Select"))
' Three separate entries share the Attachment stem: xAttachment here, and sAttachment and
' vwAttachment under DataProviders. Each has its own id, caption member and command, and each must
' be edited individually.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xAttachmentTypeCommand", StringResources.xAttachmentTypeDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xAttachmentType.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xCompaniesCommand", StringResources.xCompaniesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xCompanies.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xCompanyTypesCommand", StringResources.xCompanyTypesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xCompanyTypes.Select"))
' xConfigurations, xContacts and xCountries are in this order because f comes before t after
' "xcon", and n comes before u after "xco".
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xConfigurationsCommand", StringResources.xConfigurationsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xConfigurations.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xContactsCommand", StringResources.xContactsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xContacts.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xCountriesCommand", StringResources.xCountriesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xCountries.Select"))
' xDefaults precedes xDepartment because f comes before p after "xde".
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xDefaultsCommand", StringResources.xDefaultsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xDefaults.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xDepartmentCommand", StringResources.xDepartmentDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xDepartment.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xErrorLoggingCommand", StringResources.xErrorLoggingDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xErrorLogging.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xLicensesCommand", StringResources.xLicensesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xLicenses.Select"))
' xLicenseServer follows xLicenses because "xlicenses" is a prefix of "xlicenseserver". Among the
' DataProviders lines only vwLicenses uses this stem.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xLicenseServerCommand", StringResources.xLicenseServerDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xLicenseServer.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xPostcodesCommand", StringResources.xPostcodesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xPostcodes.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xPrivilegesCommand", StringResources.xPrivilegesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xPrivileges.Select"))
' xSalutation pairs by position with vwSalute, whose stem is spelled differently. The caption
' member and command of each must be copied from its own line, not derived from the other.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xSalutationCommand", StringResources.xSalutationDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xSalutation.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xStatesCommand", StringResources.xStatesDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xStates.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xStatusCommand", StringResources.xStatusDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xStatus.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xSuburbsCommand", StringResources.xSuburbsDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xSuburbs.Select"))
' xUsers is the last BusinessComponents entry, and the DataProviders folder definition follows
' right after it. A new BusinessComponents entry placed by name therefore belongs at or above this
' line, with parent ".BusinessComponents" and 11.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.xUsersCommand", StringResources.xUsersDescription, [Site] & ".BusinessComponents", 11, lShortCutKey, "xUsers.Select"))
' Begin Code - do not modify
m_UICommandDefinitionContainer.Add(New UICommandDefinition("DataProviders", StringResources.MenuDataProvidersFolderMenu, Site & "", 0, False, True))
' End Begin Code
' Begin Delete Me
' MenuEntries Data Providers
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwc1EmployeeProceduresCommand", StringResources.avwc1EmployeeProceduresDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwc1EmployeeProcedures.Select"))
' From here on entries use the parent "MainMenu.DataProviders" and the value 13. They keep the
' same id, caption and ".Select" pattern as the business components. Their folder is defined just
' above with Site alone as its parent, like BusinessComponents.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwcEmployeeProceduresCommand", StringResources.avwcEmployeeProceduresDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwcEmployeeProcedures.Select"))
' avwc1EmployeeProcedures, avwcEmployeeProcedures and avwChargeType come in this order with case
' ignored. After "avwc" the digit 1 sorts before any letter, and e comes before h.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwChargeTypeCommand", StringResources.avwChargeTypeDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwChargeType.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwClientSupplyCommand", StringResources.avwClientSupplyDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwClientSupply.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwConstructionCodesCommand", StringResources.avwConstructionCodesDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwConstructionCodes.Select"))
' avwContactUser is not the business component name aContactUserLnk with vw added, since it has no
' Lnk. A DataProviders name cannot be worked out from a BusinessComponents one; each must be taken
' from its own line.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwContactUserCommand", StringResources.avwContactUserDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwContactUser.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwEmployeeProceduresCommand", StringResources.avwEmployeeProceduresDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwEmployeeProcedures.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwEquipmentCommand", StringResources.avwEquipmentDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwEquipment.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwHydroHoursCommand", StringResources.avwHydroHoursDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwHydroHours.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwHydroSummaryCommand", StringResources.avwHydroSummaryDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwHydroSummary.Select"))
' avwHydroSummaryGetID follows avwHydroSummary because the shorter name is its prefix. The same
' holds for avwVariationSummaryGetID and avwWorkSummaryGetID further down.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwHydroSummaryGetIDCommand", StringResources.avwHydroSummaryGetIDDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwHydroSummaryGetID.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwInventoryCommand", StringResources.avwInventoryDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwInventory.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwJobDetailsCommand", StringResources.avwJobDetailsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwJobDetails.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwJobPartsCommand", StringResources.avwJobPartsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwJobParts.Select"))
' avwJobs, like aJobs, falls between the JobParts and JobSections names, so both folders order the
' same stems the same way.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwJobsCommand", StringResources.avwJobsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwJobs.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwJobSectionsCommand", StringResources.avwJobSectionsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwJobSections.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwJobTestsCommand", StringResources.avwJobTestsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwJobTests.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwLocationsCommand", StringResources.avwLocationsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwLocations.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwMaterialsCommand", StringResources.avwMaterialsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwMaterials.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwMeasureUnitsCommand", StringResources.avwMeasureUnitsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwMeasureUnits.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwNDTRequestCommand", StringResources.avwNDTRequestDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwNDTRequest.Select"))
' avwOrderGetID precedes avwOrderJobs because g comes before j after "avworder".
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwOrderGetIDCommand", StringResources.avwOrderGetIDDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwOrderGetID.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwOrderJobsCommand", StringResources.avwOrderJobsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwOrderJobs.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwOrderPartsCommand", StringResources.avwOrderPartsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwOrderParts.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwOrdersCommand", StringResources.avwOrdersDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwOrders.Select"))
' avwOrdersBySupplier and avwOrderSuppliers differ by only a few letters, so editing a copy of one
' can easily produce the id of the other. They sort by b against u after "avworders".
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwOrdersBySupplierCommand", StringResources.avwOrdersBySupplierDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwOrdersBySupplier.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwOrderSuppliersCommand", StringResources.avwOrderSuppliersDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwOrderSuppliers.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwPartCategoriesCommand", StringResources.avwPartCategoriesDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwPartCategories.Select"))
' avwPartCategoryCheck follows avwPartCategories because "avwpartcategori" and "avwpartcategory"
' differ at i against y. avwPartCheckNumber comes next since h follows a after "avwpartc".
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwPartCategoryCheckCommand", StringResources.avwPartCategoryCheckDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwPartCategoryCheck.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwPartCheckNumberCommand", StringResources.avwPartCheckNumberDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwPartCheckNumber.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwPartsCommand", StringResources.avwPartsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwParts.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwPassesCommand", StringResources.avwPassesDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwPasses.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwProceduresCommand", StringResources.avwProceduresDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwProcedures.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwProcessesCommand", StringResources.avwProcessesDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwProcesses.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwQuoteCategoriesCommand", StringResources.avwQuoteCategoriesDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwQuoteCategories.Select"))
' avwQuoteCheck sits between avwQuoteCategories and avwQuoteMaterialCheck. After "avwquotec" the
' letters are a and h, and c comes before m.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwQuoteCheckCommand", StringResources.avwQuoteCheckDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwQuoteCheck.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwQuoteMaterialCheckCommand", StringResources.avwQuoteMaterialCheckDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwQuoteMaterialCheck.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwQuoteMaterialsCommand", StringResources.avwQuoteMaterialsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwQuoteMaterials.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwQuoteSectionsCommand", StringResources.avwQuoteSectionsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwQuoteSections.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwQuoteSummaryCommand", StringResources.avwQuoteSummaryDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwQuoteSummary.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwSpoolsCommand", StringResources.avwSpoolsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwSpools.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwSpoolTestsCommand", StringResources.avwSpoolTestsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwSpoolTests.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwTestsCommand", StringResources.avwTestsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwTests.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwTestTypesCommand", StringResources.avwTestTypesDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwTestTypes.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwTraceabilityCommand", StringResources.avwTraceabilityDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwTraceability.Select"))
' avwVariation is singular, while the BusinessComponents line uses aVariations. The id
' "ValtatiaGeneric.avwVariationCommand" and the command "avwVariation.Select" both follow the
' singular spelling.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwVariationCommand", StringResources.avwVariationDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwVariation.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwVariationGetNextNumberCommand", StringResources.avwVariationGetNextNumberDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwVariationGetNextNumber.Select"))
' avwVariationMaterialCalcAmount precedes avwVariationMaterials because c comes before s after
' "avwvariationmaterial". Both follow avwVariationGetNextNumber since g comes before m.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwVariationMaterialCalcAmountCommand", StringResources.avwVariationMaterialCalcAmountDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwVariationMaterialCalcAmount.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwVariationMaterialsCommand", StringResources.avwVariationMaterialsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwVariationMaterials.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwVariationSummaryCommand", StringResources.avwVariationSummaryDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwVariationSummary.Select"))
' avwVariationSummaryDG and avwVariationSummaryGetID both extend avwVariationSummary, which
' therefore comes first. Between the two, D sorts before G.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwVariationSummaryDGCommand", StringResources.avwVariationSummaryDGDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwVariationSummaryDG.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwVariationSummaryGetIDCommand", StringResources.avwVariationSummaryGetIDDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwVariationSummaryGetID.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwWeldEmployeeLinkCommand", StringResources.avwWeldEmployeeLinkDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwWeldEmployeeLink.Select"))
' avwWeldID, avwWeldNumber and avwWeldOrder follow avwWeldEmployeeLink in the order of their first
' letter after Weld: e, i, n, o.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwWeldIDCommand", StringResources.avwWeldIDDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwWeldID.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwWeldNumberCommand", StringResources.avwWeldNumberDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwWeldNumber.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwWeldOrderCommand", StringResources.avwWeldOrderDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwWeldOrder.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwWeldsCommand", StringResources.avwWeldsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwWelds.Select"))
' avwWeldsAll comes right after avwWelds, whose name is its prefix, and before avwWeldTests, since
' s comes before t.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwWeldsAllCommand", StringResources.avwWeldsAllDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwWeldsAll.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwWeldTestsCommand", StringResources.avwWeldTestsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwWeldTests.Select"))
' avwWeldType is singular, unlike aWeldTypes in the other folder, so its id and command end in
' WeldType, not WeldTypes.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwWeldTypeCommand", StringResources.avwWeldTypeDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwWeldType.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwWorkHoursCommand", StringResources.avwWorkHoursDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwWorkHours.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwWorkSummaryCommand", StringResources.avwWorkSummaryDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwWorkSummary.Select"))
' avwWorkSummaryGetID is the last avw line. Names beginning with s sort after those beginning with
' avw, so sAttachment and the other s lines follow here.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.avwWorkSummaryGetIDCommand", StringResources.avwWorkSummaryGetIDDescription, [Site] & ".DataProviders", 13, lShortCutKey, "avwWorkSummaryGetID.Select"))
' The s and vw entries below still belong to DataProviders because of their third argument. Moving
' an entry to the other folder means changing both its parent path and its 13 to 11.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.sAttachmentCommand", StringResources.sAttachmentDescription, [Site] & ".DataProviders", 13, lShortCutKey, "sAttachment.Select"))
' With case ignored, the s lines sit between the avw and vw lines because a comes before s and s
' before v.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.sCompaniesCommand", StringResources.sCompaniesDescription, [Site] & ".DataProviders", 13, lShortCutKey, "sCompanies.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.sLogonCommand", StringResources.sLogonDescription, [Site] & ".DataProviders", 13, lShortCutKey, "sLogon.Select"))
' vwAddress is singular while its BusinessComponents counterpart is xAddresses, so the stem
' changes along with the prefix between the two folders.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwAddressCommand", StringResources.vwAddressDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwAddress.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwAddressTypesCommand", StringResources.vwAddressTypesDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwAddressTypes.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwAttachmentCommand", StringResources.vwAttachmentDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwAttachment.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwAttachmentTypeCommand", StringResources.vwAttachmentTypeDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwAttachmentType.Select"))
' vwcContacts and vwContacts differ by one letter, as do vwcSuburbs and vwSuburbs below. They are
' distinct ids now, but removing the c from one name or adding it to the other would give two
' lines the same id and command.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwcContactsCommand", StringResources.vwcContactsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwcContacts.Select"))
' vwCompanies follows vwcContacts because o comes after c after "vwc". vwCompanyInfoContacts comes
' next since "vwcompani" and "vwcompany" differ at i against y.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwCompaniesCommand", StringResources.vwCompaniesDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwCompanies.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwCompanyInfoContactsCommand", StringResources.vwCompanyInfoContactsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwCompanyInfoContacts.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwCompanyTypesCommand", StringResources.vwCompanyTypesDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwCompanyTypes.Select"))
' vwConfigurations, vwContacts and vwCountries repeat the ordering of the matching x stems: f
' before t after "con", then n before u after "co".
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwConfigurationsCommand", StringResources.vwConfigurationsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwConfigurations.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwContactsCommand", StringResources.vwContactsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwContacts.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwCountriesCommand", StringResources.vwCountriesDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwCountries.Select"))
' vwcSuburbs sorts between vwCountries and vwDefaults. After "vwc", s follows o, and c sorts
' before d.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwcSuburbsCommand", StringResources.vwcSuburbsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwcSuburbs.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwDefaultsCommand", StringResources.vwDefaultsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwDefaults.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwDepartmentCommand", StringResources.vwDepartmentDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwDepartment.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwLicensesCommand", StringResources.vwLicensesDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwLicenses.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwPostcodesCommand", StringResources.vwPostcodesDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwPostcodes.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwPrivilegesCommand", StringResources.vwPrivilegesDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwPrivileges.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwSaluteCommand", StringResources.vwSaluteDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwSalute.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwStatesCommand", StringResources.vwStatesDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwStates.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwStatusCommand", StringResources.vwStatusDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwStatus.Select"))
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwSuburbsCommand", StringResources.vwSuburbsDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwSuburbs.Select"))
' vwUsers is the last entry. Everything from the Begin Delete Me marker above the DataProviders
' entries down to this line sits inside that block, so removing the block as marked would leave
' the DataProviders folder defined with no entries.
m_UICommandDefinitionContainer.Add(New UICommandDefinition("ValtatiaGeneric.vwUsersCommand", StringResources.vwUsersDescription, [Site] & ".DataProviders", 13, lShortCutKey, "vwUsers.Select"))
' End Delete Me

    End Sub
#End Region

#Region " Items "
    ''' <summary>
    ''' Root of every menu path. Each parent is built from it, so Site &amp; ".DataProviders" gives
    ''' "MainMenu.DataProviders". Changing the value moves both folders and all entries together
    ''' without editing the entries themselves.
    ''' </summary>
    Public ReadOnly Property Site() As String
        Get
            ' Site is an instance property that reads no state, so it returns the same text in the
            ' constructor, in OnRunStarted and to any outside caller. Because the value is a
            ' literal, nothing injected or configured can change the menu root at run time.
            Return "MainMenu"
        End Get
    End Property

    ''' <summary>
    ''' Assigned once, at the start of the constructor, and never replaced in this class. The
    ''' instance passed to the adapter in OnRunStarted is therefore the one filled there.
    ''' </summary>
    Private m_UICommandDefinitionContainer As UICommandDefinitionContainer
    ''' <summary>
    ''' Exposes the same field that OnRunStarted hands to the adapter. Once the constructor has run,
    ''' this getter returns the container filled there, and callers cannot assign a different one.
    ''' </summary>
    Public ReadOnly Property UICommandDefinitionContainer() As UICommandDefinitionContainer
        Get
            Return m_UICommandDefinitionContainer
        End Get
    End Property
#End Region

#Region "Services"
    ''' <summary>
    ''' Backing field for MenuEntryAdapter. It stays Nothing from construction until the injection
    ''' framework calls the setter, and OnRunStarted reads it through the property without a check.
    ''' </summary>
    Private m_UICommandDefinitionAdapterService As IUICommandDefinitionAdapterService
    ''' <summary>
    ''' Injection looks the service up by IUICommandDefinitionVerticalToolPanelAdapterService, while
    ''' the property is typed as IUICommandDefinitionAdapterService. The service registered under
    ''' the first type must also implement the second, or the setter cannot accept it. OnRunStarted
    ''' uses this adapter to put the menu into the navigation panel.
    ''' </summary>
    <ServiceDependency(Type:=GetType(IUICommandDefinitionVerticalToolPanelAdapterService))> _
    Public Overridable Property MenuEntryAdapter() As IUICommandDefinitionAdapterService
        Get
            ' Returns Nothing until injection has run, which includes the whole of the
            ' constructor.
            Return Me.m_UICommandDefinitionAdapterService
        End Get
        Set(ByVal value As IUICommandDefinitionAdapterService)
            ' Stores whatever is passed, including Nothing, with no validation. Because the
            ' property is Overridable, a subclass can replace both accessors and so change the
            ' object OnRunStarted uses.
            Me.m_UICommandDefinitionAdapterService = value
        End Set
    End Property

    ''' <summary>
    ''' Backing field for MainMenuEntryAdapter. It is separate from
    ''' m_UICommandDefinitionAdapterService, so the two injected services can be different objects
    ''' even though both fields have the type IUICommandDefinitionAdapterService.
    ''' </summary>
    Private m_MenuAdapterService As IUICommandDefinitionAdapterService
    ''' <summary>
    ''' Looked up by IUICommandDefinitionMenuAdapterService but typed as
    ''' IUICommandDefinitionAdapterService. The same rule applies: the registered service must
    ''' implement both.
    ''' </summary>
    <ServiceDependency(Type:=GetType(IUICommandDefinitionMenuAdapterService))> _
    Public Overridable Property MainMenuEntryAdapter() As IUICommandDefinitionAdapterService
        Get
            ' Returns Nothing until injection has set the field, just as MenuEntryAdapter does.
            Return Me.m_MenuAdapterService
        End Get
        Set(ByVal value As IUICommandDefinitionAdapterService)
            ' Accepts Nothing as well. The property is Overridable, so a subclass may store the
            ' service somewhere else.
            Me.m_MenuAdapterService = value
        End Set
    End Property
#End Region

#Region "OnOnRunStarted"
    ''' <summary>
    ''' Runs once the work item is started. The menu goes in first, then MainController, then the
    ''' base call. Anything triggered by the base call finds both the menu and the controller
    ''' already in place.
    ''' </summary>
    Protected Overrides Sub OnRunStarted()

        ' Throws NullReferenceException if the vertical tool panel adapter service was not
        ' injected. RootWorkItem, not Me, is passed as the work item the definitions are added
        ' against.
        MenuEntryAdapter.AddElements(RootWorkItem, m_UICommandDefinitionContainer, Nothing)

        ' AddNew builds MainController through this work item, so its own dependencies are
        ' injected. The controller is kept in Items, and the return value is not stored because
        ' Items already holds it.
        Items.AddNew(Of MainController)()

        ' WorkItem.OnRunStarted raises the RunStarted event, so subscribers see the menu and the
        ' controller already set up. Moving this call to the top would let them run before either
        ' exists.
        MyBase.OnRunStarted()

    End Sub
#End Region


End Class

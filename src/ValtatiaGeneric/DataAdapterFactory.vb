''' <summary>
''' Hands out the data adapters of the business components (this file) and the data providers
''' (DataAdapterFactory.Providers.vb).
''' </summary>
Partial Public Class DataAdapterFactory

    ''' <summary>
    ''' The private constructor keeps code outside the class from creating a DataAdapterFactory.
    ''' Because the class is partial, it applies to the provider half as well. Every member in both
    ''' halves is Shared, so callers always go through the class name, for example
    ''' DataAdapterFactory.GetaJobsDataAdapter(). Without this constructor VB would supply a public
    ''' parameterless one, allowing instances that hold no state of their own.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Like the provider methods, each adapter method creates a new object with its parameterless
    ''' constructor on every call and keeps no reference. An adapter returned to one caller is
    ''' therefore never returned to another by this class. The methods follow the same
    ''' case-insensitive alphabetical order of the name between Get and DataAdapter.
    ''' </summary>
    Public Shared Function GetaChargeTypeDataAdapter() As aChargeTypeDataAdapter
        Return New aChargeTypeDataAdapter()
    End Function

    Public Shared Function GetaClientSupplyDataAdapter() As aClientSupplyDataAdapter
        Return New aClientSupplyDataAdapter()
    End Function

    Public Shared Function GetaConstructionCodesDataAdapter() As aConstructionCodesDataAdapter
        Return New aConstructionCodesDataAdapter()
    End Function

    Public Shared Function GetaContactUserLnkDataAdapter() As aContactUserLnkDataAdapter
        Return New aContactUserLnkDataAdapter()
    End Function

    Public Shared Function GetaEmployeeProceduresDataAdapter() As aEmployeeProceduresDataAdapter
        Return New aEmployeeProceduresDataAdapter()
    End Function

    Public Shared Function GetaEquipmentDataAdapter() As aEquipmentDataAdapter
        Return New aEquipmentDataAdapter()
    End Function

    Public Shared Function GetaHydroHoursDataAdapter() As aHydroHoursDataAdapter
        Return New aHydroHoursDataAdapter()
    End Function

    Public Shared Function GetaHydroSummaryDataAdapter() As aHydroSummaryDataAdapter
        Return New aHydroSummaryDataAdapter()
    End Function

    Public Shared Function GetaInventoryDataAdapter() As aInventoryDataAdapter
        Return New aInventoryDataAdapter()
    End Function

    ''' <summary>
    ''' The adapter and provider lists do not pair one to one. For example, aInvoices, aQuotePrices,
    ''' aQuotes, aQuoteTemplates, aReceivedOrder, xErrorLogging and xLicenseServer have no provider
    ''' method of the same name. Meanwhile, providers such as avwJobDetails or avwWeldsAll have no
    ''' adapter.
    ''' </summary>
    Public Shared Function GetaInvoicesDataAdapter() As aInvoicesDataAdapter
        Return New aInvoicesDataAdapter()
    End Function

    Public Shared Function GetaJobPartsDataAdapter() As aJobPartsDataAdapter
        Return New aJobPartsDataAdapter()
    End Function

    Public Shared Function GetaJobsDataAdapter() As aJobsDataAdapter
        Return New aJobsDataAdapter()
    End Function

    Public Shared Function GetaJobSectionsDataAdapter() As aJobSectionsDataAdapter
        Return New aJobSectionsDataAdapter()
    End Function

    Public Shared Function GetaJobTestsDataAdapter() As aJobTestsDataAdapter
        Return New aJobTestsDataAdapter()
    End Function

    Public Shared Function GetaLocationsDataAdapter() As aLocationsDataAdapter
        Return New aLocationsDataAdapter()
    End Function

    Public Shared Function GetaMaterialsDataAdapter() As aMaterialsDataAdapter
        Return New aMaterialsDataAdapter()
    End Function

    Public Shared Function GetaMeasureUnitsDataAdapter() As aMeasureUnitsDataAdapter
        Return New aMeasureUnitsDataAdapter()
    End Function

    Public Shared Function GetaNDTRequestDataAdapter() As aNDTRequestDataAdapter
        Return New aNDTRequestDataAdapter()
    End Function

    Public Shared Function GetaOrderJobsDataAdapter() As aOrderJobsDataAdapter
        Return New aOrderJobsDataAdapter()
    End Function

    Public Shared Function GetaOrderPartsDataAdapter() As aOrderPartsDataAdapter
        Return New aOrderPartsDataAdapter()
    End Function

    Public Shared Function GetaOrdersDataAdapter() As aOrdersDataAdapter
        Return New aOrdersDataAdapter()
    End Function

    Public Shared Function GetaOrderSuppliersDataAdapter() As aOrderSuppliersDataAdapter
        Return New aOrderSuppliersDataAdapter()
    End Function

    Public Shared Function GetaPartCategoriesDataAdapter() As aPartCategoriesDataAdapter
        Return New aPartCategoriesDataAdapter()
    End Function

    Public Shared Function GetaPartsDataAdapter() As aPartsDataAdapter
        Return New aPartsDataAdapter()
    End Function

    Public Shared Function GetaPassesDataAdapter() As aPassesDataAdapter
        Return New aPassesDataAdapter()
    End Function

    Public Shared Function GetaProceduresDataAdapter() As aProceduresDataAdapter
        Return New aProceduresDataAdapter()
    End Function

    Public Shared Function GetaProcessesDataAdapter() As aProcessesDataAdapter
        Return New aProcessesDataAdapter()
    End Function

    Public Shared Function GetaQuoteMaterialsDataAdapter() As aQuoteMaterialsDataAdapter
        Return New aQuoteMaterialsDataAdapter()
    End Function

    Public Shared Function GetaQuotePricesDataAdapter() As aQuotePricesDataAdapter
        Return New aQuotePricesDataAdapter()
    End Function

    Public Shared Function GetaQuotesDataAdapter() As aQuotesDataAdapter
        Return New aQuotesDataAdapter()
    End Function

    Public Shared Function GetaQuoteSectionsDataAdapter() As aQuoteSectionsDataAdapter
        Return New aQuoteSectionsDataAdapter()
    End Function

    Public Shared Function GetaQuoteSummaryDataAdapter() As aQuoteSummaryDataAdapter
        Return New aQuoteSummaryDataAdapter()
    End Function

    Public Shared Function GetaQuoteTemplatesDataAdapter() As aQuoteTemplatesDataAdapter
        Return New aQuoteTemplatesDataAdapter()
    End Function

    ''' <summary>
    ''' aReceivedOrderDataAdapter is singular, while aOrdersDataAdapter above is plural. Callers
    ''' must use the exact class name returned here.
    ''' </summary>
    Public Shared Function GetaReceivedOrderDataAdapter() As aReceivedOrderDataAdapter
        Return New aReceivedOrderDataAdapter()
    End Function

    Public Shared Function GetaSpoolsDataAdapter() As aSpoolsDataAdapter
        Return New aSpoolsDataAdapter()
    End Function

    Public Shared Function GetaSpoolTestsDataAdapter() As aSpoolTestsDataAdapter
        Return New aSpoolTestsDataAdapter()
    End Function

    Public Shared Function GetaTestsDataAdapter() As aTestsDataAdapter
        Return New aTestsDataAdapter()
    End Function

    Public Shared Function GetaTestTypesDataAdapter() As aTestTypesDataAdapter
        Return New aTestTypesDataAdapter()
    End Function

    Public Shared Function GetaTraceabilityDataAdapter() As aTraceabilityDataAdapter
        Return New aTraceabilityDataAdapter()
    End Function

    Public Shared Function GetaVariationMaterialsDataAdapter() As aVariationMaterialsDataAdapter
        Return New aVariationMaterialsDataAdapter()
    End Function

    Public Shared Function GetaVariationsDataAdapter() As aVariationsDataAdapter
        Return New aVariationsDataAdapter()
    End Function

    Public Shared Function GetaVariationsSummaryDataAdapter() As aVariationsSummaryDataAdapter
        Return New aVariationsSummaryDataAdapter()
    End Function

    Public Shared Function GetaWeldEmployeeLinkDataAdapter() As aWeldEmployeeLinkDataAdapter
        Return New aWeldEmployeeLinkDataAdapter()
    End Function

    Public Shared Function GetaWeldsDataAdapter() As aWeldsDataAdapter
        Return New aWeldsDataAdapter()
    End Function

    Public Shared Function GetaWeldTestsDataAdapter() As aWeldTestsDataAdapter
        Return New aWeldTestsDataAdapter()
    End Function

    Public Shared Function GetaWeldTypesDataAdapter() As aWeldTypesDataAdapter
        Return New aWeldTypesDataAdapter()
    End Function

    Public Shared Function GetaWorkHoursDataAdapter() As aWorkHoursDataAdapter
        Return New aWorkHoursDataAdapter()
    End Function

    Public Shared Function GetaWorkSummaryDataAdapter() As aWorkSummaryDataAdapter
        Return New aWorkSummaryDataAdapter()
    End Function

    ''' <summary>
    ''' From here the adapters carry the x prefix. Their names differ from those of the similar vw
    ''' providers in places, for example xAddresses against vwAddress and xSalutation against
    ''' vwSalute. A method cannot be found by swapping prefixes alone.
    ''' </summary>
    Public Shared Function GetxAddressesDataAdapter() As xAddressesDataAdapter
        Return New xAddressesDataAdapter()
    End Function

    Public Shared Function GetxAddressTypesDataAdapter() As xAddressTypesDataAdapter
        Return New xAddressTypesDataAdapter()
    End Function

    Public Shared Function GetxAttachmentDataAdapter() As xAttachmentDataAdapter
        Return New xAttachmentDataAdapter()
    End Function

    Public Shared Function GetxAttachmentTypeDataAdapter() As xAttachmentTypeDataAdapter
        Return New xAttachmentTypeDataAdapter()
    End Function

    Public Shared Function GetxCompaniesDataAdapter() As xCompaniesDataAdapter
        Return New xCompaniesDataAdapter()
    End Function

    Public Shared Function GetxCompanyTypesDataAdapter() As xCompanyTypesDataAdapter
        Return New xCompanyTypesDataAdapter()
    End Function

    Public Shared Function GetxConfigurationsDataAdapter() As xConfigurationsDataAdapter
        Return New xConfigurationsDataAdapter()
    End Function

    Public Shared Function GetxContactsDataAdapter() As xContactsDataAdapter
        Return New xContactsDataAdapter()
    End Function

    Public Shared Function GetxCountriesDataAdapter() As xCountriesDataAdapter
        Return New xCountriesDataAdapter()
    End Function

    Public Shared Function GetxDefaultsDataAdapter() As xDefaultsDataAdapter
        Return New xDefaultsDataAdapter()
    End Function

    Public Shared Function GetxDepartmentDataAdapter() As xDepartmentDataAdapter
        Return New xDepartmentDataAdapter()
    End Function

    Public Shared Function GetxErrorLoggingDataAdapter() As xErrorLoggingDataAdapter
        Return New xErrorLoggingDataAdapter()
    End Function

    Public Shared Function GetxLicensesDataAdapter() As xLicensesDataAdapter
        Return New xLicensesDataAdapter()
    End Function

    ''' <summary>
    ''' xLicenseServerDataAdapter is a separate class from xLicensesDataAdapter above. It sorts
    ''' after that adapter because "licenses" is a prefix of "licenseserver".
    ''' </summary>
    Public Shared Function GetxLicenseServerDataAdapter() As xLicenseServerDataAdapter
        Return New xLicenseServerDataAdapter()
    End Function

    Public Shared Function GetxPostcodesDataAdapter() As xPostcodesDataAdapter
        Return New xPostcodesDataAdapter()
    End Function

    Public Shared Function GetxPrivilegesDataAdapter() As xPrivilegesDataAdapter
        Return New xPrivilegesDataAdapter()
    End Function

    Public Shared Function GetxSalutationDataAdapter() As xSalutationDataAdapter
        Return New xSalutationDataAdapter()
    End Function

    Public Shared Function GetxStatesDataAdapter() As xStatesDataAdapter
        Return New xStatesDataAdapter()
    End Function

    Public Shared Function GetxStatusDataAdapter() As xStatusDataAdapter
        Return New xStatusDataAdapter()
    End Function

    Public Shared Function GetxSuburbsDataAdapter() As xSuburbsDataAdapter
        Return New xSuburbsDataAdapter()
    End Function

    ''' <summary>
    ''' This is the last adapter method. A new one should be placed at its alphabetical position and
    ''' follow the same two-line shape, with no caching, so that every call keeps returning a new
    ''' instance.
    ''' </summary>
    Public Shared Function GetxUsersDataAdapter() As xUsersDataAdapter
        Return New xUsersDataAdapter()
    End Function

End Class

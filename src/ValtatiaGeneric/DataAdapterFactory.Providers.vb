''' <summary>The data providers of DataAdapterFactory (see DataAdapterFactory.vb).</summary>
Partial Public Class DataAdapterFactory

    ''' <summary>
    ''' Each provider method here builds a new object with that class's parameterless constructor on
    ''' every call and keeps no reference to it. Two calls to the same method therefore return two
    ''' distinct instances, and this class never hands one caller's provider to another. The return
    ''' type is the concrete class rather than a base type, so callers reach its own members without
    ''' a cast.
    ''' </summary>
    Public Shared Function Getavwc1EmployeeProceduresDataProvider() As avwc1EmployeeProceduresDataProvider
        Return New avwc1EmployeeProceduresDataProvider()
    End Function

    ''' <summary>
    ''' avwcEmployeeProceduresDataProvider, avwc1EmployeeProceduresDataProvider above and
    ''' avwEmployeeProceduresDataProvider further down are three separate return types. Each method
    ''' returns only its own class, so the three cannot stand in for one another.
    ''' </summary>
    Public Shared Function GetavwcEmployeeProceduresDataProvider() As avwcEmployeeProceduresDataProvider
        Return New avwcEmployeeProceduresDataProvider()
    End Function

    Public Shared Function GetavwChargeTypeDataProvider() As avwChargeTypeDataProvider
        Return New avwChargeTypeDataProvider()
    End Function

    Public Shared Function GetavwClientSupplyDataProvider() As avwClientSupplyDataProvider
        Return New avwClientSupplyDataProvider()
    End Function

    Public Shared Function GetavwConstructionCodesDataProvider() As avwConstructionCodesDataProvider
        Return New avwConstructionCodesDataProvider()
    End Function

    ''' <summary>
    ''' The matching adapter method in the other half of this class is
    ''' GetaContactUserLnkDataAdapter; the provider name has no Lnk. Names cannot be paired by
    ''' simple text substitution.
    ''' </summary>
    Public Shared Function GetavwContactUserDataProvider() As avwContactUserDataProvider
        Return New avwContactUserDataProvider()
    End Function

    Public Shared Function GetavwEmployeeProceduresDataProvider() As avwEmployeeProceduresDataProvider
        Return New avwEmployeeProceduresDataProvider()
    End Function

    Public Shared Function GetavwEquipmentDataProvider() As avwEquipmentDataProvider
        Return New avwEquipmentDataProvider()
    End Function

    Public Shared Function GetavwHydroHoursDataProvider() As avwHydroHoursDataProvider
        Return New avwHydroHoursDataProvider()
    End Function

    Public Shared Function GetavwHydroSummaryDataProvider() As avwHydroSummaryDataProvider
        Return New avwHydroSummaryDataProvider()
    End Function

    ''' <summary>
    ''' GetavwHydroSummaryGetIDDataProvider returns a different class from
    ''' GetavwHydroSummaryDataProvider just above. Each name is "Get" followed by the exact class
    ''' name, and a new provider needs one more method of this same two-line shape.
    ''' </summary>
    Public Shared Function GetavwHydroSummaryGetIDDataProvider() As avwHydroSummaryGetIDDataProvider
        Return New avwHydroSummaryGetIDDataProvider()
    End Function

    Public Shared Function GetavwInventoryDataProvider() As avwInventoryDataProvider
        Return New avwInventoryDataProvider()
    End Function

    Public Shared Function GetavwJobDetailsDataProvider() As avwJobDetailsDataProvider
        Return New avwJobDetailsDataProvider()
    End Function

    Public Shared Function GetavwJobPartsDataProvider() As avwJobPartsDataProvider
        Return New avwJobPartsDataProvider()
    End Function

    Public Shared Function GetavwJobsDataProvider() As avwJobsDataProvider
        Return New avwJobsDataProvider()
    End Function

    Public Shared Function GetavwJobSectionsDataProvider() As avwJobSectionsDataProvider
        Return New avwJobSectionsDataProvider()
    End Function

    Public Shared Function GetavwJobTestsDataProvider() As avwJobTestsDataProvider
        Return New avwJobTestsDataProvider()
    End Function

    Public Shared Function GetavwLocationsDataProvider() As avwLocationsDataProvider
        Return New avwLocationsDataProvider()
    End Function

    Public Shared Function GetavwMaterialsDataProvider() As avwMaterialsDataProvider
        Return New avwMaterialsDataProvider()
    End Function

    Public Shared Function GetavwMeasureUnitsDataProvider() As avwMeasureUnitsDataProvider
        Return New avwMeasureUnitsDataProvider()
    End Function

    Public Shared Function GetavwNDTRequestDataProvider() As avwNDTRequestDataProvider
        Return New avwNDTRequestDataProvider()
    End Function

    ''' <summary>
    ''' Methods are kept in alphabetical order of the part between Get and DataProvider, ignoring
    ''' case. That is why avwOrderGetID comes before avwOrderJobs, and why avwOrders,
    ''' avwOrdersBySupplier and avwOrderSuppliers appear in that sequence.
    ''' </summary>
    Public Shared Function GetavwOrderGetIDDataProvider() As avwOrderGetIDDataProvider
        Return New avwOrderGetIDDataProvider()
    End Function

    Public Shared Function GetavwOrderJobsDataProvider() As avwOrderJobsDataProvider
        Return New avwOrderJobsDataProvider()
    End Function

    Public Shared Function GetavwOrderPartsDataProvider() As avwOrderPartsDataProvider
        Return New avwOrderPartsDataProvider()
    End Function

    Public Shared Function GetavwOrdersDataProvider() As avwOrdersDataProvider
        Return New avwOrdersDataProvider()
    End Function

    Public Shared Function GetavwOrdersBySupplierDataProvider() As avwOrdersBySupplierDataProvider
        Return New avwOrdersBySupplierDataProvider()
    End Function

    Public Shared Function GetavwOrderSuppliersDataProvider() As avwOrderSuppliersDataProvider
        Return New avwOrderSuppliersDataProvider()
    End Function

    Public Shared Function GetavwPartCategoriesDataProvider() As avwPartCategoriesDataProvider
        Return New avwPartCategoriesDataProvider()
    End Function

    Public Shared Function GetavwPartCategoryCheckDataProvider() As avwPartCategoryCheckDataProvider
        Return New avwPartCategoryCheckDataProvider()
    End Function

    Public Shared Function GetavwPartCheckNumberDataProvider() As avwPartCheckNumberDataProvider
        Return New avwPartCheckNumberDataProvider()
    End Function

    Public Shared Function GetavwPartsDataProvider() As avwPartsDataProvider
        Return New avwPartsDataProvider()
    End Function

    Public Shared Function GetavwPassesDataProvider() As avwPassesDataProvider
        Return New avwPassesDataProvider()
    End Function

    Public Shared Function GetavwProceduresDataProvider() As avwProceduresDataProvider
        Return New avwProceduresDataProvider()
    End Function

    Public Shared Function GetavwProcessesDataProvider() As avwProcessesDataProvider
        Return New avwProcessesDataProvider()
    End Function

    Public Shared Function GetavwQuoteCategoriesDataProvider() As avwQuoteCategoriesDataProvider
        Return New avwQuoteCategoriesDataProvider()
    End Function

    Public Shared Function GetavwQuoteCheckDataProvider() As avwQuoteCheckDataProvider
        Return New avwQuoteCheckDataProvider()
    End Function

    ''' <summary>
    ''' avwQuoteMaterialCheckDataProvider and avwQuoteMaterialsDataProvider on the next method are
    ''' separate classes. Sorting puts the Check name first because "c" sorts before "s".
    ''' </summary>
    Public Shared Function GetavwQuoteMaterialCheckDataProvider() As avwQuoteMaterialCheckDataProvider
        Return New avwQuoteMaterialCheckDataProvider()
    End Function

    Public Shared Function GetavwQuoteMaterialsDataProvider() As avwQuoteMaterialsDataProvider
        Return New avwQuoteMaterialsDataProvider()
    End Function

    Public Shared Function GetavwQuoteSectionsDataProvider() As avwQuoteSectionsDataProvider
        Return New avwQuoteSectionsDataProvider()
    End Function

    Public Shared Function GetavwQuoteSummaryDataProvider() As avwQuoteSummaryDataProvider
        Return New avwQuoteSummaryDataProvider()
    End Function

    Public Shared Function GetavwSpoolsDataProvider() As avwSpoolsDataProvider
        Return New avwSpoolsDataProvider()
    End Function

    Public Shared Function GetavwSpoolTestsDataProvider() As avwSpoolTestsDataProvider
        Return New avwSpoolTestsDataProvider()
    End Function

    Public Shared Function GetavwTestsDataProvider() As avwTestsDataProvider
        Return New avwTestsDataProvider()
    End Function

    Public Shared Function GetavwTestTypesDataProvider() As avwTestTypesDataProvider
        Return New avwTestTypesDataProvider()
    End Function

    Public Shared Function GetavwTraceabilityDataProvider() As avwTraceabilityDataProvider
        Return New avwTraceabilityDataProvider()
    End Function

    Public Shared Function GetavwVariationDataProvider() As avwVariationDataProvider
        Return New avwVariationDataProvider()
    End Function

    Public Shared Function GetavwVariationGetNextNumberDataProvider() As avwVariationGetNextNumberDataProvider
        Return New avwVariationGetNextNumberDataProvider()
    End Function

    Public Shared Function GetavwVariationMaterialCalcAmountDataProvider() As avwVariationMaterialCalcAmountDataProvider
        Return New avwVariationMaterialCalcAmountDataProvider()
    End Function

    Public Shared Function GetavwVariationMaterialsDataProvider() As avwVariationMaterialsDataProvider
        Return New avwVariationMaterialsDataProvider()
    End Function

    Public Shared Function GetavwVariationSummaryDataProvider() As avwVariationSummaryDataProvider
        Return New avwVariationSummaryDataProvider()
    End Function

    ''' <summary>
    ''' avwVariationSummaryDGDataProvider sits between avwVariationSummaryDataProvider and
    ''' avwVariationSummaryGetIDDataProvider, and all three are distinct types. A caller needing one
    ''' of them must name it exactly.
    ''' </summary>
    Public Shared Function GetavwVariationSummaryDGDataProvider() As avwVariationSummaryDGDataProvider
        Return New avwVariationSummaryDGDataProvider()
    End Function

    Public Shared Function GetavwVariationSummaryGetIDDataProvider() As avwVariationSummaryGetIDDataProvider
        Return New avwVariationSummaryGetIDDataProvider()
    End Function

    Public Shared Function GetavwWeldEmployeeLinkDataProvider() As avwWeldEmployeeLinkDataProvider
        Return New avwWeldEmployeeLinkDataProvider()
    End Function

    Public Shared Function GetavwWeldIDDataProvider() As avwWeldIDDataProvider
        Return New avwWeldIDDataProvider()
    End Function

    Public Shared Function GetavwWeldNumberDataProvider() As avwWeldNumberDataProvider
        Return New avwWeldNumberDataProvider()
    End Function

    Public Shared Function GetavwWeldOrderDataProvider() As avwWeldOrderDataProvider
        Return New avwWeldOrderDataProvider()
    End Function

    Public Shared Function GetavwWeldsDataProvider() As avwWeldsDataProvider
        Return New avwWeldsDataProvider()
    End Function

    Public Shared Function GetavwWeldsAllDataProvider() As avwWeldsAllDataProvider
        Return New avwWeldsAllDataProvider()
    End Function

    Public Shared Function GetavwWeldTestsDataProvider() As avwWeldTestsDataProvider
        Return New avwWeldTestsDataProvider()
    End Function

    Public Shared Function GetavwWeldTypeDataProvider() As avwWeldTypeDataProvider
        Return New avwWeldTypeDataProvider()
    End Function

    Public Shared Function GetavwWorkHoursDataProvider() As avwWorkHoursDataProvider
        Return New avwWorkHoursDataProvider()
    End Function

    Public Shared Function GetavwWorkSummaryDataProvider() As avwWorkSummaryDataProvider
        Return New avwWorkSummaryDataProvider()
    End Function

    Public Shared Function GetavwWorkSummaryGetIDDataProvider() As avwWorkSummaryGetIDDataProvider
        Return New avwWorkSummaryGetIDDataProvider()
    End Function

    ''' <summary>
    ''' From here on the providers carry the s and vw prefixes instead of avw. They are still
    ''' created the same way, with no arguments and no caching.
    ''' </summary>
    Public Shared Function GetsAttachmentDataProvider() As sAttachmentDataProvider
        Return New sAttachmentDataProvider()
    End Function

    Public Shared Function GetsCompaniesDataProvider() As sCompaniesDataProvider
        Return New sCompaniesDataProvider()
    End Function

    Public Shared Function GetsLogonDataProvider() As sLogonDataProvider
        Return New sLogonDataProvider()
    End Function

    Public Shared Function GetvwAddressDataProvider() As vwAddressDataProvider
        Return New vwAddressDataProvider()
    End Function

    Public Shared Function GetvwAddressTypesDataProvider() As vwAddressTypesDataProvider
        Return New vwAddressTypesDataProvider()
    End Function

    Public Shared Function GetvwAttachmentDataProvider() As vwAttachmentDataProvider
        Return New vwAttachmentDataProvider()
    End Function

    Public Shared Function GetvwAttachmentTypeDataProvider() As vwAttachmentTypeDataProvider
        Return New vwAttachmentTypeDataProvider()
    End Function

    ''' <summary>
    ''' vwcContactsDataProvider and vwContactsDataProvider further down are different classes.
    ''' Likewise vwcSuburbsDataProvider and vwSuburbsDataProvider. Case-insensitive ordering places
    ''' each vwc name among the vwC names rather than in a block of its own.
    ''' </summary>
    Public Shared Function GetvwcContactsDataProvider() As vwcContactsDataProvider
        Return New vwcContactsDataProvider()
    End Function

    Public Shared Function GetvwCompaniesDataProvider() As vwCompaniesDataProvider
        Return New vwCompaniesDataProvider()
    End Function

    Public Shared Function GetvwCompanyInfoContactsDataProvider() As vwCompanyInfoContactsDataProvider
        Return New vwCompanyInfoContactsDataProvider()
    End Function

    Public Shared Function GetvwCompanyTypesDataProvider() As vwCompanyTypesDataProvider
        Return New vwCompanyTypesDataProvider()
    End Function

    Public Shared Function GetvwConfigurationsDataProvider() As vwConfigurationsDataProvider
        Return New vwConfigurationsDataProvider()
    End Function

    Public Shared Function GetvwContactsDataProvider() As vwContactsDataProvider
        Return New vwContactsDataProvider()
    End Function

    Public Shared Function GetvwCountriesDataProvider() As vwCountriesDataProvider
        Return New vwCountriesDataProvider()
    End Function

    Public Shared Function GetvwcSuburbsDataProvider() As vwcSuburbsDataProvider
        Return New vwcSuburbsDataProvider()
    End Function

    Public Shared Function GetvwDefaultsDataProvider() As vwDefaultsDataProvider
        Return New vwDefaultsDataProvider()
    End Function

    Public Shared Function GetvwDepartmentDataProvider() As vwDepartmentDataProvider
        Return New vwDepartmentDataProvider()
    End Function

    Public Shared Function GetvwLicensesDataProvider() As vwLicensesDataProvider
        Return New vwLicensesDataProvider()
    End Function

    Public Shared Function GetvwPostcodesDataProvider() As vwPostcodesDataProvider
        Return New vwPostcodesDataProvider()
    End Function

    Public Shared Function GetvwPrivilegesDataProvider() As vwPrivilegesDataProvider
        Return New vwPrivilegesDataProvider()
    End Function

    Public Shared Function GetvwSaluteDataProvider() As vwSaluteDataProvider
        Return New vwSaluteDataProvider()
    End Function

    Public Shared Function GetvwStatesDataProvider() As vwStatesDataProvider
        Return New vwStatesDataProvider()
    End Function

    Public Shared Function GetvwStatusDataProvider() As vwStatusDataProvider
        Return New vwStatusDataProvider()
    End Function

    Public Shared Function GetvwSuburbsDataProvider() As vwSuburbsDataProvider
        Return New vwSuburbsDataProvider()
    End Function

    ''' <summary>
    ''' This is the last provider method. A new one should be inserted at its alphabetical place so
    ''' the case-insensitive order above stays intact.
    ''' </summary>
    Public Shared Function GetvwUsersDataProvider() As vwUsersDataProvider
        Return New vwUsersDataProvider()
    End Function

End Class

Partial Friend Class StringResources

    Friend Shared ReadOnly Property avwPartsPartIDDescription() As String
        Get
            Return ResourceManager.GetString("avwPartsPartIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartsPartNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwPartsPartNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartsPartSubCategory1Description() As String
        Get
            Return ResourceManager.GetString("avwPartsPartSubCategory1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartsPartSubCategory2Description() As String
        Get
            Return ResourceManager.GetString("avwPartsPartSubCategory2Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartsstrPartNumberParameter() As String
        Get
            Return ResourceManager.GetString("avwPartsstrPartNumberParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPassesDescription() As String
        Get
            Return ResourceManager.GetString("avwPassesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPassesName() As String
        Get
            Return ResourceManager.GetString("avwPassesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPassesPassDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwPassesPassDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPassesPassIDDescription() As String
        Get
            Return ResourceManager.GetString("avwPassesPassIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPassesstrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("avwPassesstrDescriptionParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwProceduresDescription() As String
        Get
            Return ResourceManager.GetString("avwProceduresDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwProceduresName() As String
        Get
            Return ResourceManager.GetString("avwProceduresName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwProceduresProcedureDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwProceduresProcedureDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwProceduresProcedureIDDescription() As String
        Get
            Return ResourceManager.GetString("avwProceduresProcedureIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwProceduresstrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("avwProceduresstrDescriptionParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwProcessesDescription() As String
        Get
            Return ResourceManager.GetString("avwProcessesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwProcessesName() As String
        Get
            Return ResourceManager.GetString("avwProcessesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwProcessesProcessDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwProcessesProcessDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwProcessesProcessIDDescription() As String
        Get
            Return ResourceManager.GetString("avwProcessesProcessIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwProcessesstrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("avwProcessesstrDescriptionParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategoriesDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategoriesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategorieslngGroupParameter() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategorieslngGroupParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategorieslngJobSectionIDParameter() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategorieslngJobSectionIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategorieslngSectionIDParameter() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategorieslngSectionIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategoriesName() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategoriesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategoriesQuoteDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategoriesQuoteDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategoriesQuoteERWDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategoriesQuoteERWDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategoriesQuoteExtDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategoriesQuoteExtDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategoriesQuoteExtValueDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategoriesQuoteExtValueDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategoriesQuoteGroupDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategoriesQuoteGroupDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategoriesQuoteIDDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategoriesQuoteIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategoriesQuoteLabourDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategoriesQuoteLabourDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategoriesQuoteOperationDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategoriesQuoteOperationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategoriesQuoteOrderDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategoriesQuoteOrderDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategoriesQuoteRateDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategoriesQuoteRateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategoriesQuoteSectionIDDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategoriesQuoteSectionIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategoriesQuoteSubbieDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategoriesQuoteSubbieDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCategoriesQuoteUnitDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteCategoriesQuoteUnitDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCheckDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteCheckDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteChecklngSectionIDParameter() As String
        Get
            Return ResourceManager.GetString("avwQuoteChecklngSectionIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCheckName() As String
        Get
            Return ResourceManager.GetString("avwQuoteCheckName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteCheckQuoteIDDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteCheckQuoteIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialCheckDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialCheckDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialChecklngJobSectionIDParameter() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialChecklngJobSectionIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialChecklngPartIDParameter() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialChecklngPartIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialCheckName() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialCheckName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialCheckQuoteMaterialIDDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialCheckQuoteMaterialIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialsDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialslngJobSectionIDParameter() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialslngJobSectionIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialsName() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialsPartIDDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialsPartIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialsPartNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialsPartNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialsQuoteMaterialIDDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialsQuoteMaterialIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialsQuoteMaterialMarkupDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialsQuoteMaterialMarkupDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialsQuoteMaterialNotesDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialsQuoteMaterialNotesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialsQuoteMaterialSqmDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialsQuoteMaterialSqmDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialsQuoteMaterialTotalCostDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialsQuoteMaterialTotalCostDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialsQuoteMaterialTotalSqmDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialsQuoteMaterialTotalSqmDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialsQuoteMaterialUnitCostDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialsQuoteMaterialUnitCostDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteMaterialsQuoteMaterialUnitDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteMaterialsQuoteMaterialUnitDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSectionsDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSectionsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSectionsName() As String
        Get
            Return ResourceManager.GetString("avwQuoteSectionsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSectionsQuoteSectionCodeDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSectionsQuoteSectionCodeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSectionsQuoteSectionDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSectionsQuoteSectionDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSectionsQuoteSectionIDDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSectionsQuoteSectionIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSectionsstrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("avwQuoteSectionsstrDescriptionParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSummaryDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSummaryDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSummarylngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwQuoteSummarylngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSummaryName() As String
        Get
            Return ResourceManager.GetString("avwQuoteSummaryName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSummaryQuoteSummaryAdminDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSummaryQuoteSummaryAdminDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSummaryQuoteSummaryAdministrationDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSummaryQuoteSummaryAdministrationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSummaryQuoteSummaryContingencyDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSummaryQuoteSummaryContingencyDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSummaryQuoteSummaryDemobilisationDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSummaryQuoteSummaryDemobilisationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSummaryQuoteSummaryEquipmentDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSummaryQuoteSummaryEquipmentDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSummaryQuoteSummaryFacilityDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSummaryQuoteSummaryFacilityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSummaryQuoteSummaryIDDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSummaryQuoteSummaryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSummaryQuoteSummaryInsuranceDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSummaryQuoteSummaryInsuranceDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSummaryQuoteSummaryMaterialDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSummaryQuoteSummaryMaterialDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSummaryQuoteSummaryProfitDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSummaryQuoteSummaryProfitDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSummaryQuoteSummaryQualificationDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSummaryQuoteSummaryQualificationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSummaryQuoteSummaryShopFabricationDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSummaryQuoteSummaryShopFabricationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwQuoteSummaryQuoteSummarySiteFabricationDescription() As String
        Get
            Return ResourceManager.GetString("avwQuoteSummaryQuoteSummarySiteFabricationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolsDescription() As String
        Get
            Return ResourceManager.GetString("avwSpoolsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolslngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwSpoolslngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolsName() As String
        Get
            Return ResourceManager.GetString("avwSpoolsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolsSpoolDateDescription() As String
        Get
            Return ResourceManager.GetString("avwSpoolsSpoolDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolsSpoolDrawingDescription() As String
        Get
            Return ResourceManager.GetString("avwSpoolsSpoolDrawingDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolsSpoolIDDescription() As String
        Get
            Return ResourceManager.GetString("avwSpoolsSpoolIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolsSpoolNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwSpoolsSpoolNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolsSpoolRevisionDescription() As String
        Get
            Return ResourceManager.GetString("avwSpoolsSpoolRevisionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolsSpoolStatusIDDescription() As String
        Get
            Return ResourceManager.GetString("avwSpoolsSpoolStatusIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolsstrDrawingParameter() As String
        Get
            Return ResourceManager.GetString("avwSpoolsstrDrawingParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolsstrNumberParameter() As String
        Get
            Return ResourceManager.GetString("avwSpoolsstrNumberParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolTestsDescription() As String
        Get
            Return ResourceManager.GetString("avwSpoolTestsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolTestslngSpoolIDParameter() As String
        Get
            Return ResourceManager.GetString("avwSpoolTestslngSpoolIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolTestslngTestIDParameter() As String
        Get
            Return ResourceManager.GetString("avwSpoolTestslngTestIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolTestsName() As String
        Get
            Return ResourceManager.GetString("avwSpoolTestsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolTestsSpoolIDDescription() As String
        Get
            Return ResourceManager.GetString("avwSpoolTestsSpoolIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolTestsSpoolTestIDDescription() As String
        Get
            Return ResourceManager.GetString("avwSpoolTestsSpoolTestIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwSpoolTestsTestIDDescription() As String
        Get
            Return ResourceManager.GetString("avwSpoolTestsTestIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTestsDescription() As String
        Get
            Return ResourceManager.GetString("avwTestsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTestsName() As String
        Get
            Return ResourceManager.GetString("avwTestsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTestsstrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("avwTestsstrDescriptionParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTestsstrTypeParameter() As String
        Get
            Return ResourceManager.GetString("avwTestsstrTypeParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTestsTestDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwTestsTestDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTestsTestIDDescription() As String
        Get
            Return ResourceManager.GetString("avwTestsTestIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTestsTestTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwTestsTestTypeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTestsTestWeldTypeDescription() As String
        Get
            Return ResourceManager.GetString("avwTestsTestWeldTypeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTestTypesDescription() As String
        Get
            Return ResourceManager.GetString("avwTestTypesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTestTypesName() As String
        Get
            Return ResourceManager.GetString("avwTestTypesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTestTypesstrTypeParameter() As String
        Get
            Return ResourceManager.GetString("avwTestTypesstrTypeParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTestTypesTestTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwTestTypesTestTypeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTestTypesTestTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("avwTestTypesTestTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityJobIDDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityJobIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilitylngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwTraceabilitylngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityName() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityBatch1Description() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityBatch1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityDrawingDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityDrawingDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityHeatCertDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityHeatCertDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityHeatNoDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityHeatNoDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityIDDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityIsVisualDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityIsVisualDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityMPDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityMPDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityNDTReportNoDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityNDTReportNoDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityNDTResultDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityNDTResultDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityPartDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityPartDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityPartUniqIDDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityPartUniqIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityPass1Description() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityPass1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityProcedureDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityProcedureDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityRTDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityRTDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilitySpoolNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilitySpoolNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityUTDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityUTDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityWeldDateDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityWeldDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityWelderID1Description() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityWelderID1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwTraceabilityTraceabilityWeldNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwTraceabilityTraceabilityWeldNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationChargeTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationChargeTypeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationGetNextNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationGetNextNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationGetNextNumberlngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwVariationGetNextNumberlngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationGetNextNumberName() As String
        Get
            Return ResourceManager.GetString("avwVariationGetNextNumberName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationGetNextNumberVariationNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationGetNextNumberVariationNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationlngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwVariationlngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialCalcAmountDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialCalcAmountDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialCalcAmountintIDParameter() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialCalcAmountintIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialCalcAmountName() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialCalcAmountName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialCalcAmountVariationMaterialCostExDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialCalcAmountVariationMaterialCostExDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialCalcAmountVariationMaterialIDDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialCalcAmountVariationMaterialIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialCalcAmountVariationMaterialQuantityDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialCalcAmountVariationMaterialQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialsCompanyNameDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialsCompanyNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialsDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialsintJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialsintJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialsJobIDDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialsJobIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialsName() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialsVaiationMaterialAmountDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialsVaiationMaterialAmountDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialsVariationMaterialCostExDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialsVariationMaterialCostExDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialsVariationMaterialCostIncDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialsVariationMaterialCostIncDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialsVariationMaterialDateDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialsVariationMaterialDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialsVariationMaterialDDDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialsVariationMaterialDDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialsVariationMaterialHeatCertDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialsVariationMaterialHeatCertDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialsVariationMaterialHeatNoDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialsVariationMaterialHeatNoDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialsVariationMaterialIDDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialsVariationMaterialIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialsVariationMaterialPartDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialsVariationMaterialPartDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialsVariationMaterialPODescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialsVariationMaterialPODescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationMaterialsVariationMaterialQuantityDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationMaterialsVariationMaterialQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationName() As String
        Get
            Return ResourceManager.GetString("avwVariationName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryChargeTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryChargeTypeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryChargeTypeRateDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryChargeTypeRateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryDGChargeTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDGChargeTypeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryDGChargeTypeGroupDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDGChargeTypeGroupDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryDGChargeTypeOrderDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDGChargeTypeOrderDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryDGChargeTypeRateDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDGChargeTypeRateDescription", resourceCulture)
        End Get
    End Property

End Class

Partial Friend Class StringResources
    Inherits Object

    Friend Shared ReadOnly Property aOrderJobsName() As String
        Get
            Return ResourceManager.GetString("aOrderJobsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderJobsOrderIDDescription() As String
        Get
            Return ResourceManager.GetString("aOrderJobsOrderIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderJobsOrderJobsIDDescription() As String
        Get
            Return ResourceManager.GetString("aOrderJobsOrderJobsIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderJobsOrderJobsNoteDescription() As String
        Get
            Return ResourceManager.GetString("aOrderJobsOrderJobsNoteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderPartsDescription() As String
        Get
            Return ResourceManager.GetString("aOrderPartsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderPartsName() As String
        Get
            Return ResourceManager.GetString("aOrderPartsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderPartsOrderIDDescription() As String
        Get
            Return ResourceManager.GetString("aOrderPartsOrderIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderPartsOrderPartBackOrderQuantityDescription() As String
        Get
            Return ResourceManager.GetString("aOrderPartsOrderPartBackOrderQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderPartsOrderPartIDDescription() As String
        Get
            Return ResourceManager.GetString("aOrderPartsOrderPartIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderPartsOrderPartIsCommittedDescription() As String
        Get
            Return ResourceManager.GetString("aOrderPartsOrderPartIsCommittedDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderPartsOrderPartQuantityDescription() As String
        Get
            Return ResourceManager.GetString("aOrderPartsOrderPartQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderPartsOrderPartReceiveQuantityDescription() As String
        Get
            Return ResourceManager.GetString("aOrderPartsOrderPartReceiveQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderPartsPartIDDescription() As String
        Get
            Return ResourceManager.GetString("aOrderPartsPartIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrdersDescription() As String
        Get
            Return ResourceManager.GetString("aOrdersDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrdersName() As String
        Get
            Return ResourceManager.GetString("aOrdersName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrdersOrderCompleteDescription() As String
        Get
            Return ResourceManager.GetString("aOrdersOrderCompleteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrdersOrderDateDescription() As String
        Get
            Return ResourceManager.GetString("aOrdersOrderDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrdersOrderDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aOrdersOrderDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrdersOrderIDDescription() As String
        Get
            Return ResourceManager.GetString("aOrdersOrderIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrdersOrderNumberDescription() As String
        Get
            Return ResourceManager.GetString("aOrdersOrderNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrdersOrderSupplierIDDescription() As String
        Get
            Return ResourceManager.GetString("aOrdersOrderSupplierIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderSuppliersDescription() As String
        Get
            Return ResourceManager.GetString("aOrderSuppliersDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderSuppliersName() As String
        Get
            Return ResourceManager.GetString("aOrderSuppliersName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderSuppliersOrderIDDescription() As String
        Get
            Return ResourceManager.GetString("aOrderSuppliersOrderIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderSuppliersOrderSuppliersEmailedDateDescription() As String
        Get
            Return ResourceManager.GetString("aOrderSuppliersOrderSuppliersEmailedDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderSuppliersOrderSuppliersFollowupDateDescription() As String
        Get
            Return ResourceManager.GetString("aOrderSuppliersOrderSuppliersFollowupDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderSuppliersOrderSuppliersIDDescription() As String
        Get
            Return ResourceManager.GetString("aOrderSuppliersOrderSuppliersIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderSuppliersOrderSuppliersIsEmailedDescription() As String
        Get
            Return ResourceManager.GetString("aOrderSuppliersOrderSuppliersIsEmailedDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderSuppliersOrderSuppliersIsFollowupDescription() As String
        Get
            Return ResourceManager.GetString("aOrderSuppliersOrderSuppliersIsFollowupDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderSuppliersOrderSuppliersNoteDescription() As String
        Get
            Return ResourceManager.GetString("aOrderSuppliersOrderSuppliersNoteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderSuppliersOrderSuppliersPrimaryDescription() As String
        Get
            Return ResourceManager.GetString("aOrderSuppliersOrderSuppliersPrimaryDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aOrderSuppliersOrderSuppliersSupplierIDDescription() As String
        Get
            Return ResourceManager.GetString("aOrderSuppliersOrderSuppliersSupplierIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartCategoriesDescription() As String
        Get
            Return ResourceManager.GetString("aPartCategoriesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartCategoriesName() As String
        Get
            Return ResourceManager.GetString("aPartCategoriesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartCategoriesPartCategoryDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aPartCategoriesPartCategoryDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartCategoriesPartCategoryIDDescription() As String
        Get
            Return ResourceManager.GetString("aPartCategoriesPartCategoryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsDescription() As String
        Get
            Return ResourceManager.GetString("aPartsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsMeasureUnitIDDescription() As String
        Get
            Return ResourceManager.GetString("aPartsMeasureUnitIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsName() As String
        Get
            Return ResourceManager.GetString("aPartsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartBatchNumberRequiredDescription() As String
        Get
            Return ResourceManager.GetString("aPartsPartBatchNumberRequiredDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartCategoryIDDescription() As String
        Get
            Return ResourceManager.GetString("aPartsPartCategoryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aPartsPartDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartHeatCertRequiredDescription() As String
        Get
            Return ResourceManager.GetString("aPartsPartHeatCertRequiredDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartIDDescription() As String
        Get
            Return ResourceManager.GetString("aPartsPartIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("aPartsPartIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartLastPurchaseDateDescription() As String
        Get
            Return ResourceManager.GetString("aPartsPartLastPurchaseDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartLastPurchasePriceDescription() As String
        Get
            Return ResourceManager.GetString("aPartsPartLastPurchasePriceDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartMainCategoryDescription() As String
        Get
            Return ResourceManager.GetString("aPartsPartMainCategoryDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartMYOBNumberDescription() As String
        Get
            Return ResourceManager.GetString("aPartsPartMYOBNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartNameDescription() As String
        Get
            Return ResourceManager.GetString("aPartsPartNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartNumberDescription() As String
        Get
            Return ResourceManager.GetString("aPartsPartNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartQuantityOnHandDescription() As String
        Get
            Return ResourceManager.GetString("aPartsPartQuantityOnHandDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartSubCategory1Description() As String
        Get
            Return ResourceManager.GetString("aPartsPartSubCategory1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartSubCategory2Description() As String
        Get
            Return ResourceManager.GetString("aPartsPartSubCategory2Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartSubCategory3Description() As String
        Get
            Return ResourceManager.GetString("aPartsPartSubCategory3Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartSubCategory4Description() As String
        Get
            Return ResourceManager.GetString("aPartsPartSubCategory4Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartSubCategory5Description() As String
        Get
            Return ResourceManager.GetString("aPartsPartSubCategory5Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPartsPartSupplierCardRecordIDDescription() As String
        Get
            Return ResourceManager.GetString("aPartsPartSupplierCardRecordIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPassesDescription() As String
        Get
            Return ResourceManager.GetString("aPassesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPassesName() As String
        Get
            Return ResourceManager.GetString("aPassesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPassesPassDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aPassesPassDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aPassesPassIDDescription() As String
        Get
            Return ResourceManager.GetString("aPassesPassIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aProceduresDescription() As String
        Get
            Return ResourceManager.GetString("aProceduresDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aProceduresName() As String
        Get
            Return ResourceManager.GetString("aProceduresName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aProceduresProcedureDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aProceduresProcedureDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aProceduresProcedureIDDescription() As String
        Get
            Return ResourceManager.GetString("aProceduresProcedureIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aProceduresProcedureIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("aProceduresProcedureIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aProcessesDescription() As String
        Get
            Return ResourceManager.GetString("aProcessesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aProcessesName() As String
        Get
            Return ResourceManager.GetString("aProcessesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aProcessesProcessDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aProcessesProcessDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aProcessesProcessIDDescription() As String
        Get
            Return ResourceManager.GetString("aProcessesProcessIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aProcessesProcessIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("aProcessesProcessIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteMaterialsDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteMaterialsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteMaterialsJobSectionIDDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteMaterialsJobSectionIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteMaterialsName() As String
        Get
            Return ResourceManager.GetString("aQuoteMaterialsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteMaterialsPartIDDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteMaterialsPartIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteMaterialsQuoteMaterialIDDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteMaterialsQuoteMaterialIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteMaterialsQuoteMaterialIsSelectedDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteMaterialsQuoteMaterialIsSelectedDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteMaterialsQuoteMaterialMarkupDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteMaterialsQuoteMaterialMarkupDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteMaterialsQuoteMaterialNotesDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteMaterialsQuoteMaterialNotesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteMaterialsQuoteMaterialSqmDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteMaterialsQuoteMaterialSqmDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteMaterialsQuoteMaterialTotalCostDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteMaterialsQuoteMaterialTotalCostDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteMaterialsQuoteMaterialTotalSqmDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteMaterialsQuoteMaterialTotalSqmDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteMaterialsQuoteMaterialUnitCostDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteMaterialsQuoteMaterialUnitCostDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteMaterialsQuoteMaterialUnitDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteMaterialsQuoteMaterialUnitDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotePricesDescription() As String
        Get
            Return ResourceManager.GetString("aQuotePricesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotePricesJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aQuotePricesJobIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotePricesName() As String
        Get
            Return ResourceManager.GetString("aQuotePricesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotePricesQuotePriceContingincyDescription() As String
        Get
            Return ResourceManager.GetString("aQuotePricesQuotePriceContingincyDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotePricesQuotePriceIDDescription() As String
        Get
            Return ResourceManager.GetString("aQuotePricesQuotePriceIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotePricesQuotePriceInsuranceDescription() As String
        Get
            Return ResourceManager.GetString("aQuotePricesQuotePriceInsuranceDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotesDescription() As String
        Get
            Return ResourceManager.GetString("aQuotesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSectionsDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSectionsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSectionsName() As String
        Get
            Return ResourceManager.GetString("aQuoteSectionsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSectionsQuoteSectionCodeDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSectionsQuoteSectionCodeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSectionsQuoteSectionDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSectionsQuoteSectionDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSectionsQuoteSectionIDDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSectionsQuoteSectionIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotesJobSectionIDDescription() As String
        Get
            Return ResourceManager.GetString("aQuotesJobSectionIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotesName() As String
        Get
            Return ResourceManager.GetString("aQuotesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotesQuoteDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aQuotesQuoteDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotesQuoteERWDescription() As String
        Get
            Return ResourceManager.GetString("aQuotesQuoteERWDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotesQuoteExtDescription() As String
        Get
            Return ResourceManager.GetString("aQuotesQuoteExtDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotesQuoteExtValueDescription() As String
        Get
            Return ResourceManager.GetString("aQuotesQuoteExtValueDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotesQuoteGroupDescription() As String
        Get
            Return ResourceManager.GetString("aQuotesQuoteGroupDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotesQuoteIDDescription() As String
        Get
            Return ResourceManager.GetString("aQuotesQuoteIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotesQuoteLabourDescription() As String
        Get
            Return ResourceManager.GetString("aQuotesQuoteLabourDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotesQuoteOperationDescription() As String
        Get
            Return ResourceManager.GetString("aQuotesQuoteOperationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotesQuoteOrderDescription() As String
        Get
            Return ResourceManager.GetString("aQuotesQuoteOrderDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotesQuoteRateDescription() As String
        Get
            Return ResourceManager.GetString("aQuotesQuoteRateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotesQuoteSectionIDDescription() As String
        Get
            Return ResourceManager.GetString("aQuotesQuoteSectionIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotesQuoteSubbieDescription() As String
        Get
            Return ResourceManager.GetString("aQuotesQuoteSubbieDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuotesQuoteUnitDescription() As String
        Get
            Return ResourceManager.GetString("aQuotesQuoteUnitDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSummaryDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSummaryDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSummaryJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSummaryJobIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSummaryName() As String
        Get
            Return ResourceManager.GetString("aQuoteSummaryName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSummaryQuoteSummaryAdminDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSummaryQuoteSummaryAdminDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSummaryQuoteSummaryAdministrationDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSummaryQuoteSummaryAdministrationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSummaryQuoteSummaryContingencyDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSummaryQuoteSummaryContingencyDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSummaryQuoteSummaryDemobilisationDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSummaryQuoteSummaryDemobilisationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSummaryQuoteSummaryEquipmentDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSummaryQuoteSummaryEquipmentDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSummaryQuoteSummaryFacilityDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSummaryQuoteSummaryFacilityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSummaryQuoteSummaryIDDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSummaryQuoteSummaryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSummaryQuoteSummaryInsuranceDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSummaryQuoteSummaryInsuranceDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSummaryQuoteSummaryMaterialDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSummaryQuoteSummaryMaterialDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSummaryQuoteSummaryProfitDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSummaryQuoteSummaryProfitDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSummaryQuoteSummaryQualificationDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSummaryQuoteSummaryQualificationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSummaryQuoteSummaryShopFabricationDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSummaryQuoteSummaryShopFabricationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteSummaryQuoteSummarySiteFabricationDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteSummaryQuoteSummarySiteFabricationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteTemplatesDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteTemplatesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteTemplatesName() As String
        Get
            Return ResourceManager.GetString("aQuoteTemplatesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteTemplatesQuoteTemplateDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteTemplatesQuoteTemplateDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteTemplatesQuoteTemplateERWDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteTemplatesQuoteTemplateERWDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteTemplatesQuoteTemplateExtDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteTemplatesQuoteTemplateExtDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteTemplatesQuoteTemplateExtValueDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteTemplatesQuoteTemplateExtValueDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteTemplatesQuoteTemplateGroupDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteTemplatesQuoteTemplateGroupDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteTemplatesQuoteTemplateIDDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteTemplatesQuoteTemplateIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteTemplatesQuoteTemplateLabourDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteTemplatesQuoteTemplateLabourDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteTemplatesQuoteTemplateOperationDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteTemplatesQuoteTemplateOperationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteTemplatesQuoteTemplateOrderDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteTemplatesQuoteTemplateOrderDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteTemplatesQuoteTemplateRateDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteTemplatesQuoteTemplateRateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteTemplatesQuoteTemplateSectionIDDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteTemplatesQuoteTemplateSectionIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteTemplatesQuoteTemplateSubbieDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteTemplatesQuoteTemplateSubbieDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aQuoteTemplatesQuoteTemplateUnitDescription() As String
        Get
            Return ResourceManager.GetString("aQuoteTemplatesQuoteTemplateUnitDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aReceivedOrderDescription() As String
        Get
            Return ResourceManager.GetString("aReceivedOrderDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aReceivedOrderName() As String
        Get
            Return ResourceManager.GetString("aReceivedOrderName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aReceivedOrderOrderIDDescription() As String
        Get
            Return ResourceManager.GetString("aReceivedOrderOrderIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aReceivedOrderReceivedOrderBackOrderDescription() As String
        Get
            Return ResourceManager.GetString("aReceivedOrderReceivedOrderBackOrderDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aReceivedOrderReceivedOrderETADateDescription() As String
        Get
            Return ResourceManager.GetString("aReceivedOrderReceivedOrderETADateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aReceivedOrderReceivedOrderIDDescription() As String
        Get
            Return ResourceManager.GetString("aReceivedOrderReceivedOrderIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aReceivedOrderReceivedOrderQuantityDescription() As String
        Get
            Return ResourceManager.GetString("aReceivedOrderReceivedOrderQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aReceivedOrderReceiveOrderDateDescription() As String
        Get
            Return ResourceManager.GetString("aReceivedOrderReceiveOrderDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsJobIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsName() As String
        Get
            Return ResourceManager.GetString("aSpoolsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsSpoolCompletedDateDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsSpoolCompletedDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsSpoolDateDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsSpoolDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsSpoolDrawingDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsSpoolDrawingDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsSpoolHasHistoryDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsSpoolHasHistoryDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsSpoolHydroTypeDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsSpoolHydroTypeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsSpoolIDDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsSpoolIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsSpoolIsHydroRequiredDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsSpoolIsHydroRequiredDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsSpoolIsPWHTRequiredDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsSpoolIsPWHTRequiredDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsSpoolIsSurfaceRequiredDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsSpoolIsSurfaceRequiredDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsSpoolIsVisualCheckDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsSpoolIsVisualCheckDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsSpoolNoteDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsSpoolNoteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsSpoolNumberDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsSpoolNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsSpoolPWHTTypeDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsSpoolPWHTTypeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsSpoolRevisionDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsSpoolRevisionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsSpoolStatusIDDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsSpoolStatusIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolsSpoolSurfaceTypeDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolsSpoolSurfaceTypeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolTestsDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolTestsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolTestsName() As String
        Get
            Return ResourceManager.GetString("aSpoolTestsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolTestsSpoolIDDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolTestsSpoolIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolTestsSpoolTestIDDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolTestsSpoolTestIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aSpoolTestsTestIDDescription() As String
        Get
            Return ResourceManager.GetString("aSpoolTestsTestIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTestsDescription() As String
        Get
            Return ResourceManager.GetString("aTestsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTestsName() As String
        Get
            Return ResourceManager.GetString("aTestsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTestsTestDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aTestsTestDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTestsTestIDDescription() As String
        Get
            Return ResourceManager.GetString("aTestsTestIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTestsTestTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("aTestsTestTypeIDDescription", resourceCulture)
        End Get
    End Property
End Class

Option Strict On
Option Explicit On


Partial Friend Class StringResources

    Friend Shared ReadOnly Property avwHydroSummaryHydroSummaryQuantityDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryHydroSummaryQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroSummaryHydroSummaryQuoteUnitDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryHydroSummaryQuoteUnitDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroSummaryHydroSummaryTotalDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryHydroSummaryTotalDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroSummaryHydroSummaryVarianceDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryHydroSummaryVarianceDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroSummaryHydroSummaryVarianceTotalDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryHydroSummaryVarianceTotalDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroSummarylngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwHydroSummarylngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroSummaryName() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwInventoryDescription() As String
        Get
            Return ResourceManager.GetString("avwInventoryDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwInventoryInventoryBatchNoDescription() As String
        Get
            Return ResourceManager.GetString("avwInventoryInventoryBatchNoDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwInventoryInventoryHeatNoDescription() As String
        Get
            Return ResourceManager.GetString("avwInventoryInventoryHeatNoDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwInventoryInventoryIDDescription() As String
        Get
            Return ResourceManager.GetString("avwInventoryInventoryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwInventoryInventoryMaximumLevelDescription() As String
        Get
            Return ResourceManager.GetString("avwInventoryInventoryMaximumLevelDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwInventoryInventoryMinimumLevelDescription() As String
        Get
            Return ResourceManager.GetString("avwInventoryInventoryMinimumLevelDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwInventoryInventoryQuantityOnHandDescription() As String
        Get
            Return ResourceManager.GetString("avwInventoryInventoryQuantityOnHandDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwInventorylngCategoryIDParameter() As String
        Get
            Return ResourceManager.GetString("avwInventorylngCategoryIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwInventorylngPartIDParameter() As String
        Get
            Return ResourceManager.GetString("avwInventorylngPartIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwInventoryName() As String
        Get
            Return ResourceManager.GetString("avwInventoryName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwInventoryPartCategoryIDDescription() As String
        Get
            Return ResourceManager.GetString("avwInventoryPartCategoryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwInventoryPartIDDescription() As String
        Get
            Return ResourceManager.GetString("avwInventoryPartIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwInventoryPartNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwInventoryPartNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwInventorystrPartNumberParameter() As String
        Get
            Return ResourceManager.GetString("avwInventorystrPartNumberParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobDetailsCompanyNameDescription() As String
        Get
            Return ResourceManager.GetString("avwJobDetailsCompanyNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobDetailsDescription() As String
        Get
            Return ResourceManager.GetString("avwJobDetailsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobDetailsJobDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwJobDetailsJobDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobDetailsJobIDDescription() As String
        Get
            Return ResourceManager.GetString("avwJobDetailsJobIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobDetailsJobNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwJobDetailsJobNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobDetailslngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwJobDetailslngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobDetailsName() As String
        Get
            Return ResourceManager.GetString("avwJobDetailsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobPartsDescription() As String
        Get
            Return ResourceManager.GetString("avwJobPartsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobPartsJobPartBatchNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwJobPartsJobPartBatchNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobPartsJobPartHeatCertificateDescription() As String
        Get
            Return ResourceManager.GetString("avwJobPartsJobPartHeatCertificateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobPartsJobPartIDDescription() As String
        Get
            Return ResourceManager.GetString("avwJobPartsJobPartIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobPartsJobPartLengthDescription() As String
        Get
            Return ResourceManager.GetString("avwJobPartsJobPartLengthDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobPartsJobPartWeld1Description() As String
        Get
            Return ResourceManager.GetString("avwJobPartsJobPartWeld1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobPartsJobPartWeld2Description() As String
        Get
            Return ResourceManager.GetString("avwJobPartsJobPartWeld2Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobPartsJobPartWeld3Description() As String
        Get
            Return ResourceManager.GetString("avwJobPartsJobPartWeld3Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobPartsJobPartWeld4Description() As String
        Get
            Return ResourceManager.GetString("avwJobPartsJobPartWeld4Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobPartsJobPartWeld5Description() As String
        Get
            Return ResourceManager.GetString("avwJobPartsJobPartWeld5Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobPartslngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwJobPartslngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobPartslngPartIDParameter() As String
        Get
            Return ResourceManager.GetString("avwJobPartslngPartIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobPartsName() As String
        Get
            Return ResourceManager.GetString("avwJobPartsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobPartsPartDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwJobPartsPartDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobPartsPartNameDescription() As String
        Get
            Return ResourceManager.GetString("avwJobPartsPartNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobPartsPartNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwJobPartsPartNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobsCompanyNameDescription() As String
        Get
            Return ResourceManager.GetString("avwJobsCompanyNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobsDescription() As String
        Get
            Return ResourceManager.GetString("avwJobsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobSectionsDescription() As String
        Get
            Return ResourceManager.GetString("avwJobSectionsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobSectionsJobSectionDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwJobSectionsJobSectionDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobSectionsJobSectionIDDescription() As String
        Get
            Return ResourceManager.GetString("avwJobSectionsJobSectionIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobSectionsJobSectionSelectDescription() As String
        Get
            Return ResourceManager.GetString("avwJobSectionsJobSectionSelectDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobSectionslngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwJobSectionslngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobSectionsName() As String
        Get
            Return ResourceManager.GetString("avwJobSectionsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobsJobDateDescription() As String
        Get
            Return ResourceManager.GetString("avwJobsJobDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobsJobDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwJobsJobDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobsJobIDDescription() As String
        Get
            Return ResourceManager.GetString("avwJobsJobIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobsJobNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwJobsJobNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobsJobRevisionDescription() As String
        Get
            Return ResourceManager.GetString("avwJobsJobRevisionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobslngStatusIDParameter() As String
        Get
            Return ResourceManager.GetString("avwJobslngStatusIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobsName() As String
        Get
            Return ResourceManager.GetString("avwJobsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobsStatusNameDescription() As String
        Get
            Return ResourceManager.GetString("avwJobsStatusNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobsstrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("avwJobsstrDescriptionParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobsstrJobNumberParameter() As String
        Get
            Return ResourceManager.GetString("avwJobsstrJobNumberParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobTestsDescription() As String
        Get
            Return ResourceManager.GetString("avwJobTestsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobTestsintJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwJobTestsintJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobTestsintTestIDParameter() As String
        Get
            Return ResourceManager.GetString("avwJobTestsintTestIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobTestsJobTestIDDescription() As String
        Get
            Return ResourceManager.GetString("avwJobTestsJobTestIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobTestsJobTestPercentageDescription() As String
        Get
            Return ResourceManager.GetString("avwJobTestsJobTestPercentageDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwJobTestsName() As String
        Get
            Return ResourceManager.GetString("avwJobTestsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwLocationsDescription() As String
        Get
            Return ResourceManager.GetString("avwLocationsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwLocationsLocationDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwLocationsLocationDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwLocationsLocationIDDescription() As String
        Get
            Return ResourceManager.GetString("avwLocationsLocationIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwLocationsName() As String
        Get
            Return ResourceManager.GetString("avwLocationsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwLocationsstrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("avwLocationsstrDescriptionParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwMaterialsDescription() As String
        Get
            Return ResourceManager.GetString("avwMaterialsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwMaterialsMaterialDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwMaterialsMaterialDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwMaterialsMaterialIDDescription() As String
        Get
            Return ResourceManager.GetString("avwMaterialsMaterialIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwMaterialsName() As String
        Get
            Return ResourceManager.GetString("avwMaterialsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwMaterialsstrMaterialParameter() As String
        Get
            Return ResourceManager.GetString("avwMaterialsstrMaterialParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwMeasureUnitsDescription() As String
        Get
            Return ResourceManager.GetString("avwMeasureUnitsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwMeasureUnitsMeasureUnitDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwMeasureUnitsMeasureUnitDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwMeasureUnitsMeasureUnitIDDescription() As String
        Get
            Return ResourceManager.GetString("avwMeasureUnitsMeasureUnitIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwMeasureUnitsName() As String
        Get
            Return ResourceManager.GetString("avwMeasureUnitsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwMeasureUnitsstrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("avwMeasureUnitsstrDescriptionParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestblnIsCancelledParameter() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestblnIsCancelledParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestblnIsCompleteParameter() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestblnIsCompleteParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestlngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestlngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestlngWeldIDParameter() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestlngWeldIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestName() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestCodeDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestCodeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestCommentDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestCommentDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestDrawingDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestDrawingDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestIDDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestIsCancelledDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestIsCancelledDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestIsCompleteDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestIsCompleteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestJobIDDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestJobIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestLocationDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestLocationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestMaterialDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestMaterialDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestNDTTypeDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestNDTTypeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestODDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestODDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestProductionTestDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestProductionTestDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestSpoolNoDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestSpoolNoDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestTypeDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestTypeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestVisualDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestVisualDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestWelderCodeDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestWelderCodeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestWeldNoDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestWeldNoDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestWeldPassDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestWeldPassDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestWPSDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestWPSDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestNDTRequestWTDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestNDTRequestWTDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwNDTRequestWeldIDDescription() As String
        Get
            Return ResourceManager.GetString("avwNDTRequestWeldIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderGetIDDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderGetIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderGetIDName() As String
        Get
            Return ResourceManager.GetString("avwOrderGetIDName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderGetIDOrderIDDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderGetIDOrderIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderGetIDstrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("avwOrderGetIDstrDescriptionParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderGetIDstrNumberParameter() As String
        Get
            Return ResourceManager.GetString("avwOrderGetIDstrNumberParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderJobsCompanyNameDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderJobsCompanyNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderJobsDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderJobsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderJobsJobDateDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderJobsJobDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderJobsJobDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderJobsJobDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderJobsJobIDDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderJobsJobIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderJobsJobNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderJobsJobNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderJobslngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwOrderJobslngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderJobslngOrderIDParameter() As String
        Get
            Return ResourceManager.GetString("avwOrderJobslngOrderIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderJobsName() As String
        Get
            Return ResourceManager.GetString("avwOrderJobsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderJobsOrderIDDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderJobsOrderIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderJobsOrderJobsIDDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderJobsOrderJobsIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderPartsDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderPartsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderPartslngOrderIDParameter() As String
        Get
            Return ResourceManager.GetString("avwOrderPartslngOrderIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderPartslngPartIDParameter() As String
        Get
            Return ResourceManager.GetString("avwOrderPartslngPartIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderPartsName() As String
        Get
            Return ResourceManager.GetString("avwOrderPartsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderPartsOrderIDDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderPartsOrderIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderPartsOrderPartBackOrderQuantityDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderPartsOrderPartBackOrderQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderPartsOrderPartIDDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderPartsOrderPartIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderPartsOrderPartQuantityDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderPartsOrderPartQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderPartsOrderPartReceiveQuantityDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderPartsOrderPartReceiveQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderPartsPartDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderPartsPartDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderPartsPartIDDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderPartsPartIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderPartsPartNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderPartsPartNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersblnCompleteParameter() As String
        Get
            Return ResourceManager.GetString("avwOrdersblnCompleteParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersBySupplierblnCompleteParameter() As String
        Get
            Return ResourceManager.GetString("avwOrdersBySupplierblnCompleteParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersBySupplierDescription() As String
        Get
            Return ResourceManager.GetString("avwOrdersBySupplierDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersBySupplierlngSupplierIDParameter() As String
        Get
            Return ResourceManager.GetString("avwOrdersBySupplierlngSupplierIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersBySupplierName() As String
        Get
            Return ResourceManager.GetString("avwOrdersBySupplierName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersBySupplierOrderCompleteDescription() As String
        Get
            Return ResourceManager.GetString("avwOrdersBySupplierOrderCompleteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersBySupplierOrderDateDescription() As String
        Get
            Return ResourceManager.GetString("avwOrdersBySupplierOrderDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersBySupplierOrderDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwOrdersBySupplierOrderDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersBySupplierOrderIDDescription() As String
        Get
            Return ResourceManager.GetString("avwOrdersBySupplierOrderIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersBySupplierOrderNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwOrdersBySupplierOrderNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersBySupplierOrderSupplierIDDescription() As String
        Get
            Return ResourceManager.GetString("avwOrdersBySupplierOrderSupplierIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersDescription() As String
        Get
            Return ResourceManager.GetString("avwOrdersDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersName() As String
        Get
            Return ResourceManager.GetString("avwOrdersName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersOrderCompleteDescription() As String
        Get
            Return ResourceManager.GetString("avwOrdersOrderCompleteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersOrderDateDescription() As String
        Get
            Return ResourceManager.GetString("avwOrdersOrderDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersOrderDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwOrdersOrderDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersOrderIDDescription() As String
        Get
            Return ResourceManager.GetString("avwOrdersOrderIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersOrderNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwOrdersOrderNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersOrderSupplierIDDescription() As String
        Get
            Return ResourceManager.GetString("avwOrdersOrderSupplierIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersstrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("avwOrdersstrDescriptionParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrdersstrNumberParameter() As String
        Get
            Return ResourceManager.GetString("avwOrdersstrNumberParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderSuppliersDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderSuppliersDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderSupplierslngOrderIDParameter() As String
        Get
            Return ResourceManager.GetString("avwOrderSupplierslngOrderIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderSupplierslngSupplierIDParameter() As String
        Get
            Return ResourceManager.GetString("avwOrderSupplierslngSupplierIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderSuppliersName() As String
        Get
            Return ResourceManager.GetString("avwOrderSuppliersName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderSuppliersOrderIDDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderSuppliersOrderIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderSuppliersOrderSuppliersIDDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderSuppliersOrderSuppliersIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwOrderSuppliersOrderSuppliersSupplierIDDescription() As String
        Get
            Return ResourceManager.GetString("avwOrderSuppliersOrderSuppliersSupplierIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartCategoriesDescription() As String
        Get
            Return ResourceManager.GetString("avwPartCategoriesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartCategoriesName() As String
        Get
            Return ResourceManager.GetString("avwPartCategoriesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartCategoriesPartCategoryDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwPartCategoriesPartCategoryDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartCategoriesPartCategoryIDDescription() As String
        Get
            Return ResourceManager.GetString("avwPartCategoriesPartCategoryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartCategoriesstrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("avwPartCategoriesstrDescriptionParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartCategoryCheckDescription() As String
        Get
            Return ResourceManager.GetString("avwPartCategoryCheckDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartCategoryCheckName() As String
        Get
            Return ResourceManager.GetString("avwPartCategoryCheckName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartCategoryCheckPartCategoryIDDescription() As String
        Get
            Return ResourceManager.GetString("avwPartCategoryCheckPartCategoryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartCategoryCheckstrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("avwPartCategoryCheckstrDescriptionParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartCheckNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwPartCheckNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartCheckNumberName() As String
        Get
            Return ResourceManager.GetString("avwPartCheckNumberName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartCheckNumberPartIDDescription() As String
        Get
            Return ResourceManager.GetString("avwPartCheckNumberPartIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartCheckNumberstrNumberParameter() As String
        Get
            Return ResourceManager.GetString("avwPartCheckNumberstrNumberParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartsDescription() As String
        Get
            Return ResourceManager.GetString("avwPartsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartslngCategoryIDParameter() As String
        Get
            Return ResourceManager.GetString("avwPartslngCategoryIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartsName() As String
        Get
            Return ResourceManager.GetString("avwPartsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartsPartCategoryDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwPartsPartCategoryDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwPartsPartDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwPartsPartDescriptionDescription", resourceCulture)
        End Get
    End Property
End Class

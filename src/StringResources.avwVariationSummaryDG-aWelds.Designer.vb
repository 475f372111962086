Partial Friend Class StringResources

    Friend Shared ReadOnly Property avwVariationSummaryDGDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDGDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryDGintVariationNumberParameter() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDGintVariationNumberParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryDGJobIDDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDGJobIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryDGlngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDGlngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryDGName() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDGName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryDGVariationSummaryIDDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDGVariationSummaryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryDGVariationSummaryNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDGVariationSummaryNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryDGVariationSummaryQuantityDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDGVariationSummaryQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryDGVariationSummaryQuotedDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDGVariationSummaryQuotedDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryDGVariationSummaryTotalDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDGVariationSummaryTotalDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryDGVariationSummaryVarianceDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDGVariationSummaryVarianceDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryDGVariationSummaryVarianceTotalDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryDGVariationSummaryVarianceTotalDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryGetIDDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryGetIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryGetIDlintVarNumberParameter() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryGetIDlintVarNumberParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryGetIDlngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryGetIDlngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryGetIDlngTypeIDParameter() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryGetIDlngTypeIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryGetIDName() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryGetIDName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryGetIDVariationSummaryChargeDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryGetIDVariationSummaryChargeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryGetIDVariationSummaryIDDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryGetIDVariationSummaryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryGetIDVariationSummaryNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryGetIDVariationSummaryNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryintVariationNumberParameter() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryintVariationNumberParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummarylngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwVariationSummarylngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryName() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryVariationSummaryChargeDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryVariationSummaryChargeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryVariationSummaryIDDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryVariationSummaryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryVariationSummaryQuantityDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryVariationSummaryQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryVariationSummaryQuotedDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryVariationSummaryQuotedDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryVariationSummaryTotalDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryVariationSummaryTotalDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryVariationSummaryVarianceDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryVariationSummaryVarianceDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationSummaryVariationSummaryVarianceTotalDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationSummaryVariationSummaryVarianceTotalDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationVariationDateDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationVariationDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationVariationDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationVariationDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationVariationIDDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationVariationIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationVariationNameDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationVariationNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationVariationNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationVariationNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwVariationVariationQuantityDescription() As String
        Get
            Return ResourceManager.GetString("avwVariationVariationQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldEmployeeLinkDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldEmployeeLinkDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldEmployeeLinklngWeldIDParameter() As String
        Get
            Return ResourceManager.GetString("avwWeldEmployeeLinklngWeldIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldEmployeeLinkName() As String
        Get
            Return ResourceManager.GetString("avwWeldEmployeeLinkName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldEmployeeLinkWeldEmployeeLinkEmployeeIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldEmployeeLinkWeldEmployeeLinkEmployeeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldEmployeeLinkWeldEmployeeLinkIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldEmployeeLinkWeldEmployeeLinkIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldEmployeeLinkWeldEmployeeLinkPassIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldEmployeeLinkWeldEmployeeLinkPassIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldEmployeeLinkWeldEmployeeLinkProcessIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldEmployeeLinkWeldEmployeeLinkProcessIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldEmployeeLinkWeldIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldEmployeeLinkWeldIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldIDlngSpoolIDParameter() As String
        Get
            Return ResourceManager.GetString("avwWeldIDlngSpoolIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldIDName() As String
        Get
            Return ResourceManager.GetString("avwWeldIDName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldIDstrWeldNumberParameter() As String
        Get
            Return ResourceManager.GetString("avwWeldIDstrWeldNumberParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldIDWeldIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldIDWeldIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldIDWeldNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldIDWeldNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldNumberblnIsActiveParameter() As String
        Get
            Return ResourceManager.GetString("avwWeldNumberblnIsActiveParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldNumberlngSpoolIDParameter() As String
        Get
            Return ResourceManager.GetString("avwWeldNumberlngSpoolIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldNumberName() As String
        Get
            Return ResourceManager.GetString("avwWeldNumberName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldNumberSpoolIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldNumberSpoolIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldNumberstrWeldNumberParameter() As String
        Get
            Return ResourceManager.GetString("avwWeldNumberstrWeldNumberParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldNumberWeldIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldNumberWeldIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldNumberWeldIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldNumberWeldIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldNumberWeldNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldNumberWeldNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldNumberWeldOrderDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldNumberWeldOrderDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldOrderDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldOrderDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldOrderlngSpoolIDParameter() As String
        Get
            Return ResourceManager.GetString("avwWeldOrderlngSpoolIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldOrderlngWeldIDParameter() As String
        Get
            Return ResourceManager.GetString("avwWeldOrderlngWeldIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldOrderName() As String
        Get
            Return ResourceManager.GetString("avwWeldOrderName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldOrderstrWeldNumberParameter() As String
        Get
            Return ResourceManager.GetString("avwWeldOrderstrWeldNumberParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldOrderWeldIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldOrderWeldIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldOrderWeldNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldOrderWeldNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldOrderWeldOrderDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldOrderWeldOrderDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAlllngSpoolIDParameter() As String
        Get
            Return ResourceManager.GetString("avwWeldsAlllngSpoolIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllName() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllSpoolIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllSpoolIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldCompleteDateDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldCompleteDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldDateDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldDrawingDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldDrawingDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldHasHistoryDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldHasHistoryDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldInspectedDateDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldInspectedDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldIsInspectedDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldIsInspectedDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldIsNDTRequiredDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldIsNDTRequiredDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldNDTIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldNDTIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldNDTReportLocationDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldNDTReportLocationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldNDTReportNameDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldNDTReportNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldNDTResultDNCDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldNDTResultDNCDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldNDTResultPassDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldNDTResultPassDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldNoteDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldNoteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldOrderDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldOrderDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldPart1BatchNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldPart1BatchNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldPart1DescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldPart1DescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldPart1HeatCertDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldPart1HeatCertDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldPart1HeatNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldPart1HeatNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldPart1IDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldPart1IDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldPart1IndexDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldPart1IndexDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldPart2BatchNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldPart2BatchNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldPart2DescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldPart2DescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldPart2HeatCertDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldPart2HeatCertDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldPart2HeatNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldPart2HeatNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldPart2IDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldPart2IDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldPart2IndexDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldPart2IndexDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldProcedureIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldProcedureIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldProcessIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldProcessIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldStatusDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldStatusDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsAllWeldTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsAllWeldTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsblnIsActiveParameter() As String
        Get
            Return ResourceManager.GetString("avwWeldsblnIsActiveParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldslngSpoolIDParameter() As String
        Get
            Return ResourceManager.GetString("avwWeldslngSpoolIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsName() As String
        Get
            Return ResourceManager.GetString("avwWeldsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsSpoolIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsSpoolIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsWeldDateDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsWeldDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsWeldIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsWeldIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsWeldIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsWeldIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsWeldNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsWeldNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsWeldOrderDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsWeldOrderDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsWeldPart1DescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsWeldPart1DescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsWeldPart1IDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsWeldPart1IDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsWeldPart2DescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsWeldPart2DescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsWeldPart2IDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsWeldPart2IDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsWeldProcedureIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsWeldProcedureIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldsWeldTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldsWeldTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldTestsDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldTestsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldTestslngTestIDParameter() As String
        Get
            Return ResourceManager.GetString("avwWeldTestslngTestIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldTestslngWeldIDParameter() As String
        Get
            Return ResourceManager.GetString("avwWeldTestslngWeldIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldTestsName() As String
        Get
            Return ResourceManager.GetString("avwWeldTestsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldTestsWeldIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldTestsWeldIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldTestsWeldTestIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldTestsWeldTestIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldTestsWeldTestTestIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldTestsWeldTestTestIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldTypeDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldTypeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldTypeName() As String
        Get
            Return ResourceManager.GetString("avwWeldTypeName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldTypestrTypeParameter() As String
        Get
            Return ResourceManager.GetString("avwWeldTypestrTypeParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldTypeWeldTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldTypeWeldTypeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWeldTypeWeldTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWeldTypeWeldTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkHoursChargeTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkHoursChargeTypeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkHoursDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkHoursDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkHourslngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwWorkHourslngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkHoursName() As String
        Get
            Return ResourceManager.GetString("avwWorkHoursName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkHoursWorkHourDateDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkHoursWorkHourDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkHoursWorkHourIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkHoursWorkHourIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkHoursWorkHourNameDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkHoursWorkHourNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkHoursWorkHourQuantityDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkHoursWorkHourQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkHoursWorkHourTaskDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkHoursWorkHourTaskDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryChargeTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryChargeTypeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryChargeTypeRateDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryChargeTypeRateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryGetIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryGetIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryGetIDlngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryGetIDlngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryGetIDlngTypeIDParameter() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryGetIDlngTypeIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryGetIDName() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryGetIDName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryGetIDWorkSummaryChargeDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryGetIDWorkSummaryChargeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryGetIDWorkSummaryIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryGetIDWorkSummaryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummarylngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwWorkSummarylngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryName() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryWorkSummaryChargeDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryWorkSummaryChargeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryWorkSummaryIDDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryWorkSummaryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryWorkSummaryQuantityDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryWorkSummaryQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryWorkSummaryQuotedUnitDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryWorkSummaryQuotedUnitDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryWorkSummaryTotalDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryWorkSummaryTotalDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryWorkSummaryVarianceDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryWorkSummaryVarianceDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwWorkSummaryWorkSummaryVarianceTotalDescription() As String
        Get
            Return ResourceManager.GetString("avwWorkSummaryWorkSummaryVarianceTotalDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldEmployeeLinkDescription() As String
        Get
            Return ResourceManager.GetString("aWeldEmployeeLinkDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldEmployeeLinkName() As String
        Get
            Return ResourceManager.GetString("aWeldEmployeeLinkName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldEmployeeLinkWeldEmployeeLinkEmployeeIDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldEmployeeLinkWeldEmployeeLinkEmployeeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldEmployeeLinkWeldEmployeeLinkIDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldEmployeeLinkWeldEmployeeLinkIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldEmployeeLinkWeldEmployeeLinkPassIDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldEmployeeLinkWeldEmployeeLinkPassIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldEmployeeLinkWeldEmployeeLinkProcessIDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldEmployeeLinkWeldEmployeeLinkProcessIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldEmployeeLinkWeldIDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldEmployeeLinkWeldIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsName() As String
        Get
            Return ResourceManager.GetString("aWeldsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsSpoolIDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsSpoolIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldCompleteDateDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldCompleteDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldDateDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldDrawingDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldDrawingDescription", resourceCulture)
        End Get
    End Property

End Class

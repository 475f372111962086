Partial Friend Class StringResources

    Friend Shared ReadOnly Property aWeldsWeldHasHistoryDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldHasHistoryDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldIDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldInspectedDateDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldInspectedDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldIsInspectedDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldIsInspectedDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldIsNDTRequiredDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldIsNDTRequiredDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldNDTIDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldNDTIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldNDTReportLocationDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldNDTReportLocationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldNDTReportNameDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldNDTReportNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldNDTResultDNCDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldNDTResultDNCDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldNDTResultPassDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldNDTResultPassDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldNoteDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldNoteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldNumberDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldOrderDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldOrderDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldPart1BatchNumberDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldPart1BatchNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldPart1DescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldPart1DescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldPart1HeatCertDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldPart1HeatCertDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldPart1HeatNumberDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldPart1HeatNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldPart1IDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldPart1IDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldPart1IndexDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldPart1IndexDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldPart2BatchNumberDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldPart2BatchNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldPart2DescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldPart2DescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldPart2HeatCertDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldPart2HeatCertDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldPart2HeatNumberDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldPart2HeatNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldPart2IDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldPart2IDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldPart2IndexDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldPart2IndexDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldProcedureIDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldProcedureIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldProcessIDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldProcessIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldStatusDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldStatusDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldsWeldTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldsWeldTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldTestsDescription() As String
        Get
            Return ResourceManager.GetString("aWeldTestsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldTestsName() As String
        Get
            Return ResourceManager.GetString("aWeldTestsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldTestsWeldIDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldTestsWeldIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldTestsWeldTestIDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldTestsWeldTestIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldTestsWeldTestTestIDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldTestsWeldTestTestIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldTypesDescription() As String
        Get
            Return ResourceManager.GetString("aWeldTypesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldTypesName() As String
        Get
            Return ResourceManager.GetString("aWeldTypesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldTypesWeldTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aWeldTypesWeldTypeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWeldTypesWeldTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("aWeldTypesWeldTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkHoursChargeTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("aWorkHoursChargeTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkHoursDescription() As String
        Get
            Return ResourceManager.GetString("aWorkHoursDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkHoursJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aWorkHoursJobIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkHoursName() As String
        Get
            Return ResourceManager.GetString("aWorkHoursName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkHoursWorkHourDateDescription() As String
        Get
            Return ResourceManager.GetString("aWorkHoursWorkHourDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkHoursWorkHourIDDescription() As String
        Get
            Return ResourceManager.GetString("aWorkHoursWorkHourIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkHoursWorkHourNameDescription() As String
        Get
            Return ResourceManager.GetString("aWorkHoursWorkHourNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkHoursWorkHourQuantityDescription() As String
        Get
            Return ResourceManager.GetString("aWorkHoursWorkHourQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkHoursWorkHourTaskDescription() As String
        Get
            Return ResourceManager.GetString("aWorkHoursWorkHourTaskDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkSummaryChargeTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("aWorkSummaryChargeTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkSummaryDescription() As String
        Get
            Return ResourceManager.GetString("aWorkSummaryDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkSummaryJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aWorkSummaryJobIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkSummaryName() As String
        Get
            Return ResourceManager.GetString("aWorkSummaryName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkSummaryWorkSummaryChargeDescription() As String
        Get
            Return ResourceManager.GetString("aWorkSummaryWorkSummaryChargeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkSummaryWorkSummaryIDDescription() As String
        Get
            Return ResourceManager.GetString("aWorkSummaryWorkSummaryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkSummaryWorkSummaryQuantityDescription() As String
        Get
            Return ResourceManager.GetString("aWorkSummaryWorkSummaryQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkSummaryWorkSummaryQuotedUnitDescription() As String
        Get
            Return ResourceManager.GetString("aWorkSummaryWorkSummaryQuotedUnitDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkSummaryWorkSummaryTotalDescription() As String
        Get
            Return ResourceManager.GetString("aWorkSummaryWorkSummaryTotalDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkSummaryWorkSummaryVarianceDescription() As String
        Get
            Return ResourceManager.GetString("aWorkSummaryWorkSummaryVarianceDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aWorkSummaryWorkSummaryVarianceTotalDescription() As String
        Get
            Return ResourceManager.GetString("aWorkSummaryWorkSummaryVarianceTotalDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MenuBusinessComponentsFolderMenu() As String
        Get
            Return ResourceManager.GetString("MenuBusinessComponentsFolderMenu", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property MenuDataProvidersFolderMenu() As String
        Get
            Return ResourceManager.GetString("MenuDataProvidersFolderMenu", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sAttachmentAttachmentFileNameDescription() As String
        Get
            Return ResourceManager.GetString("sAttachmentAttachmentFileNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sAttachmentAttachmentIDDescription() As String
        Get
            Return ResourceManager.GetString("sAttachmentAttachmentIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sAttachmentAttachmentTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("sAttachmentAttachmentTypeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sAttachmentDescription() As String
        Get
            Return ResourceManager.GetString("sAttachmentDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sAttachmentintForeignIDParameter() As String
        Get
            Return ResourceManager.GetString("sAttachmentintForeignIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sAttachmentName() As String
        Get
            Return ResourceManager.GetString("sAttachmentName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sCompaniesCompanyIDDescription() As String
        Get
            Return ResourceManager.GetString("sCompaniesCompanyIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sCompaniesDescription() As String
        Get
            Return ResourceManager.GetString("sCompaniesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sCompaniesName() As String
        Get
            Return ResourceManager.GetString("sCompaniesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sCompaniesstrCodeParameter() As String
        Get
            Return ResourceManager.GetString("sCompaniesstrCodeParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sCompaniesstrNameParameter() As String
        Get
            Return ResourceManager.GetString("sCompaniesstrNameParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sLogonblnIsActiveParameter() As String
        Get
            Return ResourceManager.GetString("sLogonblnIsActiveParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sLogonDescription() As String
        Get
            Return ResourceManager.GetString("sLogonDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sLogonName() As String
        Get
            Return ResourceManager.GetString("sLogonName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sLogonPrivilegeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("sLogonPrivilegeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sLogonPrivilegeLevelDescription() As String
        Get
            Return ResourceManager.GetString("sLogonPrivilegeLevelDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sLogonstrNameParameter() As String
        Get
            Return ResourceManager.GetString("sLogonstrNameParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sLogonstrPasswordParameter() As String
        Get
            Return ResourceManager.GetString("sLogonstrPasswordParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sLogonUserIDDescription() As String
        Get
            Return ResourceManager.GetString("sLogonUserIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property sLogonUserIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("sLogonUserIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressAddressIDDescription() As String
        Get
            Return ResourceManager.GetString("vwAddressAddressIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressAddressLine1Description() As String
        Get
            Return ResourceManager.GetString("vwAddressAddressLine1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressAddressLine2Description() As String
        Get
            Return ResourceManager.GetString("vwAddressAddressLine2Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressAddressTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("vwAddressAddressTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressAddressTypeNameDescription() As String
        Get
            Return ResourceManager.GetString("vwAddressAddressTypeNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressCountryNameDescription() As String
        Get
            Return ResourceManager.GetString("vwAddressCountryNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressDescription() As String
        Get
            Return ResourceManager.GetString("vwAddressDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressintCompanyIDParameter() As String
        Get
            Return ResourceManager.GetString("vwAddressintCompanyIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressName() As String
        Get
            Return ResourceManager.GetString("vwAddressName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressPostcodeNumberDescription() As String
        Get
            Return ResourceManager.GetString("vwAddressPostcodeNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressStateNameDescription() As String
        Get
            Return ResourceManager.GetString("vwAddressStateNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressSuburbNameDescription() As String
        Get
            Return ResourceManager.GetString("vwAddressSuburbNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressTypesAddressTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("vwAddressTypesAddressTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressTypesAddressTypeNameDescription() As String
        Get
            Return ResourceManager.GetString("vwAddressTypesAddressTypeNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressTypesAddressTypeShowDescription() As String
        Get
            Return ResourceManager.GetString("vwAddressTypesAddressTypeShowDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressTypesblnIsActiveParameter() As String
        Get
            Return ResourceManager.GetString("vwAddressTypesblnIsActiveParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressTypesDescription() As String
        Get
            Return ResourceManager.GetString("vwAddressTypesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressTypesName() As String
        Get
            Return ResourceManager.GetString("vwAddressTypesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAddressTypesstrAddressTypeParameter() As String
        Get
            Return ResourceManager.GetString("vwAddressTypesstrAddressTypeParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAttachmentAttachmentFileNameDescription() As String
        Get
            Return ResourceManager.GetString("vwAttachmentAttachmentFileNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAttachmentAttachmentIDDescription() As String
        Get
            Return ResourceManager.GetString("vwAttachmentAttachmentIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAttachmentAttachmentTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("vwAttachmentAttachmentTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAttachmentDescription() As String
        Get
            Return ResourceManager.GetString("vwAttachmentDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAttachmentForeignIDDescription() As String
        Get
            Return ResourceManager.GetString("vwAttachmentForeignIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAttachmentintAttachmentIDParameter() As String
        Get
            Return ResourceManager.GetString("vwAttachmentintAttachmentIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAttachmentName() As String
        Get
            Return ResourceManager.GetString("vwAttachmentName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAttachmentTypeAttachmentTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("vwAttachmentTypeAttachmentTypeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAttachmentTypeAttachmentTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("vwAttachmentTypeAttachmentTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAttachmentTypeblnIsActiveParameter() As String
        Get
            Return ResourceManager.GetString("vwAttachmentTypeblnIsActiveParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAttachmentTypeDescription() As String
        Get
            Return ResourceManager.GetString("vwAttachmentTypeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAttachmentTypeName() As String
        Get
            Return ResourceManager.GetString("vwAttachmentTypeName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwAttachmentTypestrAttachmentTypeDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("vwAttachmentTypestrAttachmentTypeDescriptionParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwcContactsContactEmailDescription() As String
        Get
            Return ResourceManager.GetString("vwcContactsContactEmailDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwcContactsContactFirstNameDescription() As String
        Get
            Return ResourceManager.GetString("vwcContactsContactFirstNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwcContactsContactIDDescription() As String
        Get
            Return ResourceManager.GetString("vwcContactsContactIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwcContactsContactLastNameDescription() As String
        Get
            Return ResourceManager.GetString("vwcContactsContactLastNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwcContactsContactMobileDescription() As String
        Get
            Return ResourceManager.GetString("vwcContactsContactMobileDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwcContactsContactPhone1Description() As String
        Get
            Return ResourceManager.GetString("vwcContactsContactPhone1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwcContactsDepartmentNameDescription() As String
        Get
            Return ResourceManager.GetString("vwcContactsDepartmentNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwcContactsDescription() As String
        Get
            Return ResourceManager.GetString("vwcContactsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwcContactsintCompanyIDParameter() As String
        Get
            Return ResourceManager.GetString("vwcContactsintCompanyIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwcContactsName() As String
        Get
            Return ResourceManager.GetString("vwcContactsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesblnIsActiveParameter() As String
        Get
            Return ResourceManager.GetString("vwCompaniesblnIsActiveParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesblnShowParameter() As String
        Get
            Return ResourceManager.GetString("vwCompaniesblnShowParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesCompanyABNDescription() As String
        Get
            Return ResourceManager.GetString("vwCompaniesCompanyABNDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesCompanyCodeDescription() As String
        Get
            Return ResourceManager.GetString("vwCompaniesCompanyCodeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesCompanyDateDescription() As String
        Get
            Return ResourceManager.GetString("vwCompaniesCompanyDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesCompanyEmailDescription() As String
        Get
            Return ResourceManager.GetString("vwCompaniesCompanyEmailDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesCompanyIDDescription() As String
        Get
            Return ResourceManager.GetString("vwCompaniesCompanyIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesCompanyIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("vwCompaniesCompanyIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesCompanyNameDescription() As String
        Get
            Return ResourceManager.GetString("vwCompaniesCompanyNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesCompanyNoteDescription() As String
        Get
            Return ResourceManager.GetString("vwCompaniesCompanyNoteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesCompanyTypeNameDescription() As String
        Get
            Return ResourceManager.GetString("vwCompaniesCompanyTypeNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesCompanyWebsiteDescription() As String
        Get
            Return ResourceManager.GetString("vwCompaniesCompanyWebsiteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesDescription() As String
        Get
            Return ResourceManager.GetString("vwCompaniesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesName() As String
        Get
            Return ResourceManager.GetString("vwCompaniesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesstrCodeParameter() As String
        Get
            Return ResourceManager.GetString("vwCompaniesstrCodeParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesstrCompanyTypeParameter() As String
        Get
            Return ResourceManager.GetString("vwCompaniesstrCompanyTypeParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompaniesstrNameParameter() As String
        Get
            Return ResourceManager.GetString("vwCompaniesstrNameParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsblnActiveParameter() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsblnActiveParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsContactCodeDescription() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsContactCodeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsContactEmailDescription() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsContactEmailDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsContactFaxDescription() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsContactFaxDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsContactFirstNameDescription() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsContactFirstNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsContactIDDescription() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsContactIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsContactIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsContactIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsContactLastNameDescription() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsContactLastNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsContactMobileDescription() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsContactMobileDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsContactNoteDescription() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsContactNoteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsContactPhone1Description() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsContactPhone1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsContactPhone2Description() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsContactPhone2Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsContactPositionDescription() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsContactPositionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsDescription() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsintCompanyIDParameter() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsintCompanyIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsName() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyInfoContactsSalutationNameDescription() As String
        Get
            Return ResourceManager.GetString("vwCompanyInfoContactsSalutationNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyTypesblnShowParameter() As String
        Get
            Return ResourceManager.GetString("vwCompanyTypesblnShowParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyTypesCompanyTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("vwCompanyTypesCompanyTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyTypesCompanyTypeNameDescription() As String
        Get
            Return ResourceManager.GetString("vwCompanyTypesCompanyTypeNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyTypesDescription() As String
        Get
            Return ResourceManager.GetString("vwCompanyTypesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyTypesName() As String
        Get
            Return ResourceManager.GetString("vwCompanyTypesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCompanyTypesstrCompanyTypeParameter() As String
        Get
            Return ResourceManager.GetString("vwCompanyTypesstrCompanyTypeParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwConfigurationsConfigurationKeyDescription() As String
        Get
            Return ResourceManager.GetString("vwConfigurationsConfigurationKeyDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwConfigurationsConfigurationPCDescription() As String
        Get
            Return ResourceManager.GetString("vwConfigurationsConfigurationPCDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwConfigurationsConfigurationValueDescription() As String
        Get
            Return ResourceManager.GetString("vwConfigurationsConfigurationValueDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwConfigurationsDescription() As String
        Get
            Return ResourceManager.GetString("vwConfigurationsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwConfigurationsName() As String
        Get
            Return ResourceManager.GetString("vwConfigurationsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwConfigurationsstrKeyParameter() As String
        Get
            Return ResourceManager.GetString("vwConfigurationsstrKeyParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwConfigurationsstrPCParameter() As String
        Get
            Return ResourceManager.GetString("vwConfigurationsstrPCParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwConfigurationsstrValueParameter() As String
        Get
            Return ResourceManager.GetString("vwConfigurationsstrValueParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsCompanyIDDescription() As String
        Get
            Return ResourceManager.GetString("vwContactsCompanyIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsContactCodeDescription() As String
        Get
            Return ResourceManager.GetString("vwContactsContactCodeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsContactEmailDescription() As String
        Get
            Return ResourceManager.GetString("vwContactsContactEmailDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsContactFaxDescription() As String
        Get
            Return ResourceManager.GetString("vwContactsContactFaxDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsContactFirstNameDescription() As String
        Get
            Return ResourceManager.GetString("vwContactsContactFirstNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsContactIDDescription() As String
        Get
            Return ResourceManager.GetString("vwContactsContactIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsContactInitialsDescription() As String
        Get
            Return ResourceManager.GetString("vwContactsContactInitialsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsContactIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("vwContactsContactIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsContactLastNameDescription() As String
        Get
            Return ResourceManager.GetString("vwContactsContactLastNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsContactMobileDescription() As String
        Get
            Return ResourceManager.GetString("vwContactsContactMobileDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsContactNoteDescription() As String
        Get
            Return ResourceManager.GetString("vwContactsContactNoteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsContactPhone1Description() As String
        Get
            Return ResourceManager.GetString("vwContactsContactPhone1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsContactPhone2Description() As String
        Get
            Return ResourceManager.GetString("vwContactsContactPhone2Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsContactPositionDescription() As String
        Get
            Return ResourceManager.GetString("vwContactsContactPositionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsDepartmentIDDescription() As String
        Get
            Return ResourceManager.GetString("vwContactsDepartmentIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsDescription() As String
        Get
            Return ResourceManager.GetString("vwContactsDescription", resourceCulture)
        End Get
    End Property
End Class

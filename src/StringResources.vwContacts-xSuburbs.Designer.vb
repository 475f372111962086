Partial Friend Class StringResources

    Friend Shared ReadOnly Property vwContactsName() As String
        Get
            Return ResourceManager.GetString("vwContactsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsSalutationNameDescription() As String
        Get
            Return ResourceManager.GetString("vwContactsSalutationNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsstrCodeParameter() As String
        Get
            Return ResourceManager.GetString("vwContactsstrCodeParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsstrFirstNameParameter() As String
        Get
            Return ResourceManager.GetString("vwContactsstrFirstNameParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwContactsstrLastNameParameter() As String
        Get
            Return ResourceManager.GetString("vwContactsstrLastNameParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCountriesCountryCodeDescription() As String
        Get
            Return ResourceManager.GetString("vwCountriesCountryCodeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCountriesCountryIDDescription() As String
        Get
            Return ResourceManager.GetString("vwCountriesCountryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCountriesCountryNameDescription() As String
        Get
            Return ResourceManager.GetString("vwCountriesCountryNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCountriesDescription() As String
        Get
            Return ResourceManager.GetString("vwCountriesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCountriesName() As String
        Get
            Return ResourceManager.GetString("vwCountriesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCountriesstrCodeParameter() As String
        Get
            Return ResourceManager.GetString("vwCountriesstrCodeParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwCountriesstrNameParameter() As String
        Get
            Return ResourceManager.GetString("vwCountriesstrNameParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwcSuburbsDescription() As String
        Get
            Return ResourceManager.GetString("vwcSuburbsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwcSuburbsName() As String
        Get
            Return ResourceManager.GetString("vwcSuburbsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwcSuburbsstrSuburbParameter() As String
        Get
            Return ResourceManager.GetString("vwcSuburbsstrSuburbParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwcSuburbsSuburbIDDescription() As String
        Get
            Return ResourceManager.GetString("vwcSuburbsSuburbIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwDefaultsDefaultIDDescription() As String
        Get
            Return ResourceManager.GetString("vwDefaultsDefaultIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwDefaultsDefaultKeyDescription() As String
        Get
            Return ResourceManager.GetString("vwDefaultsDefaultKeyDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwDefaultsDefaultValueDescription() As String
        Get
            Return ResourceManager.GetString("vwDefaultsDefaultValueDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwDefaultsDescription() As String
        Get
            Return ResourceManager.GetString("vwDefaultsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwDefaultsName() As String
        Get
            Return ResourceManager.GetString("vwDefaultsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwDefaultsstrKeyParameter() As String
        Get
            Return ResourceManager.GetString("vwDefaultsstrKeyParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwDepartmentblnIsActiveParameter() As String
        Get
            Return ResourceManager.GetString("vwDepartmentblnIsActiveParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwDepartmentDepartmentCodeDescription() As String
        Get
            Return ResourceManager.GetString("vwDepartmentDepartmentCodeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwDepartmentDepartmentIDDescription() As String
        Get
            Return ResourceManager.GetString("vwDepartmentDepartmentIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwDepartmentDepartmentIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("vwDepartmentDepartmentIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwDepartmentDepartmentNameDescription() As String
        Get
            Return ResourceManager.GetString("vwDepartmentDepartmentNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwDepartmentDescription() As String
        Get
            Return ResourceManager.GetString("vwDepartmentDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwDepartmentName() As String
        Get
            Return ResourceManager.GetString("vwDepartmentName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwDepartmentstrCodeParameter() As String
        Get
            Return ResourceManager.GetString("vwDepartmentstrCodeParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwDepartmentstrNameParameter() As String
        Get
            Return ResourceManager.GetString("vwDepartmentstrNameParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwLicensesDescription() As String
        Get
            Return ResourceManager.GetString("vwLicensesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwLicensesLicenseKeyDescription() As String
        Get
            Return ResourceManager.GetString("vwLicensesLicenseKeyDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwLicensesLicenseValueDescription() As String
        Get
            Return ResourceManager.GetString("vwLicensesLicenseValueDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwLicensesName() As String
        Get
            Return ResourceManager.GetString("vwLicensesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwLicensesstrKeyParameter() As String
        Get
            Return ResourceManager.GetString("vwLicensesstrKeyParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwLicensesstrValueParameter() As String
        Get
            Return ResourceManager.GetString("vwLicensesstrValueParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwPostcodesDescription() As String
        Get
            Return ResourceManager.GetString("vwPostcodesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwPostcodesName() As String
        Get
            Return ResourceManager.GetString("vwPostcodesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwPostcodesPostcodeIDDescription() As String
        Get
            Return ResourceManager.GetString("vwPostcodesPostcodeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwPostcodesPostcodeNumberDescription() As String
        Get
            Return ResourceManager.GetString("vwPostcodesPostcodeNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwPostcodesstrPostcodeNumberParameter() As String
        Get
            Return ResourceManager.GetString("vwPostcodesstrPostcodeNumberParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwPrivilegesDescription() As String
        Get
            Return ResourceManager.GetString("vwPrivilegesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwPrivilegesName() As String
        Get
            Return ResourceManager.GetString("vwPrivilegesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwPrivilegesPrivilegeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("vwPrivilegesPrivilegeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwPrivilegesPrivilegeIDDescription() As String
        Get
            Return ResourceManager.GetString("vwPrivilegesPrivilegeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwPrivilegesPrivilegeLevelDescription() As String
        Get
            Return ResourceManager.GetString("vwPrivilegesPrivilegeLevelDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwPrivilegesstrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("vwPrivilegesstrDescriptionParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwSaluteDescription() As String
        Get
            Return ResourceManager.GetString("vwSaluteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwSaluteName() As String
        Get
            Return ResourceManager.GetString("vwSaluteName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwSaluteSalutationIDDescription() As String
        Get
            Return ResourceManager.GetString("vwSaluteSalutationIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwSaluteSalutationNameDescription() As String
        Get
            Return ResourceManager.GetString("vwSaluteSalutationNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwSalutestrSaluteParameter() As String
        Get
            Return ResourceManager.GetString("vwSalutestrSaluteParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwStatesDescription() As String
        Get
            Return ResourceManager.GetString("vwStatesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwStatesName() As String
        Get
            Return ResourceManager.GetString("vwStatesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwStatesStateIDDescription() As String
        Get
            Return ResourceManager.GetString("vwStatesStateIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwStatesStateNameDescription() As String
        Get
            Return ResourceManager.GetString("vwStatesStateNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwStatesstrNameParameter() As String
        Get
            Return ResourceManager.GetString("vwStatesstrNameParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwStatusDescription() As String
        Get
            Return ResourceManager.GetString("vwStatusDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwStatusName() As String
        Get
            Return ResourceManager.GetString("vwStatusName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwStatusStatusIDDescription() As String
        Get
            Return ResourceManager.GetString("vwStatusStatusIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwStatusStatusNameDescription() As String
        Get
            Return ResourceManager.GetString("vwStatusStatusNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwStatusstrStatusParameter() As String
        Get
            Return ResourceManager.GetString("vwStatusstrStatusParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwSuburbsDescription() As String
        Get
            Return ResourceManager.GetString("vwSuburbsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwSuburbsName() As String
        Get
            Return ResourceManager.GetString("vwSuburbsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwSuburbsstrSuburbParameter() As String
        Get
            Return ResourceManager.GetString("vwSuburbsstrSuburbParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwSuburbsSuburbIDDescription() As String
        Get
            Return ResourceManager.GetString("vwSuburbsSuburbIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwSuburbsSuburbNameDescription() As String
        Get
            Return ResourceManager.GetString("vwSuburbsSuburbNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwUsersblnIsActiveParameter() As String
        Get
            Return ResourceManager.GetString("vwUsersblnIsActiveParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwUsersDescription() As String
        Get
            Return ResourceManager.GetString("vwUsersDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwUsersName() As String
        Get
            Return ResourceManager.GetString("vwUsersName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwUsersPrivilegeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("vwUsersPrivilegeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwUsersPrivilegeIDDescription() As String
        Get
            Return ResourceManager.GetString("vwUsersPrivilegeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwUsersstrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("vwUsersstrDescriptionParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwUsersstrNameParameter() As String
        Get
            Return ResourceManager.GetString("vwUsersstrNameParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwUsersUserIDDescription() As String
        Get
            Return ResourceManager.GetString("vwUsersUserIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwUsersUserIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("vwUsersUserIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwUsersUserNameDescription() As String
        Get
            Return ResourceManager.GetString("vwUsersUserNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property vwUsersUserPasswordDescription() As String
        Get
            Return ResourceManager.GetString("vwUsersUserPasswordDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAddressesAddressIDDescription() As String
        Get
            Return ResourceManager.GetString("xAddressesAddressIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAddressesAddressLine1Description() As String
        Get
            Return ResourceManager.GetString("xAddressesAddressLine1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAddressesAddressLine2Description() As String
        Get
            Return ResourceManager.GetString("xAddressesAddressLine2Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAddressesAddressTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("xAddressesAddressTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAddressesCompanyIDDescription() As String
        Get
            Return ResourceManager.GetString("xAddressesCompanyIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAddressesCountryIDDescription() As String
        Get
            Return ResourceManager.GetString("xAddressesCountryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAddressesDescription() As String
        Get
            Return ResourceManager.GetString("xAddressesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAddressesName() As String
        Get
            Return ResourceManager.GetString("xAddressesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAddressesPostcodeIDDescription() As String
        Get
            Return ResourceManager.GetString("xAddressesPostcodeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAddressesStateIDDescription() As String
        Get
            Return ResourceManager.GetString("xAddressesStateIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAddressesSuburbIDDescription() As String
        Get
            Return ResourceManager.GetString("xAddressesSuburbIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAddressTypesAddressTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("xAddressTypesAddressTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAddressTypesAddressTypeNameDescription() As String
        Get
            Return ResourceManager.GetString("xAddressTypesAddressTypeNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAddressTypesAddressTypeShowDescription() As String
        Get
            Return ResourceManager.GetString("xAddressTypesAddressTypeShowDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAddressTypesDescription() As String
        Get
            Return ResourceManager.GetString("xAddressTypesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAddressTypesName() As String
        Get
            Return ResourceManager.GetString("xAddressTypesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAttachmentAttachmentFileNameDescription() As String
        Get
            Return ResourceManager.GetString("xAttachmentAttachmentFileNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAttachmentAttachmentIDDescription() As String
        Get
            Return ResourceManager.GetString("xAttachmentAttachmentIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAttachmentAttachmentTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("xAttachmentAttachmentTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAttachmentDescription() As String
        Get
            Return ResourceManager.GetString("xAttachmentDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAttachmentForeignIDDescription() As String
        Get
            Return ResourceManager.GetString("xAttachmentForeignIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAttachmentName() As String
        Get
            Return ResourceManager.GetString("xAttachmentName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAttachmentTypeAttachmentTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("xAttachmentTypeAttachmentTypeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAttachmentTypeAttachmentTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("xAttachmentTypeAttachmentTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAttachmentTypeAttachmentTypeIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("xAttachmentTypeAttachmentTypeIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAttachmentTypeDescription() As String
        Get
            Return ResourceManager.GetString("xAttachmentTypeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xAttachmentTypeName() As String
        Get
            Return ResourceManager.GetString("xAttachmentTypeName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompaniesCompanyABNDescription() As String
        Get
            Return ResourceManager.GetString("xCompaniesCompanyABNDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompaniesCompanyCodeDescription() As String
        Get
            Return ResourceManager.GetString("xCompaniesCompanyCodeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompaniesCompanyDateDescription() As String
        Get
            Return ResourceManager.GetString("xCompaniesCompanyDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompaniesCompanyEmailDescription() As String
        Get
            Return ResourceManager.GetString("xCompaniesCompanyEmailDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompaniesCompanyIDDescription() As String
        Get
            Return ResourceManager.GetString("xCompaniesCompanyIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompaniesCompanyIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("xCompaniesCompanyIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompaniesCompanyNameDescription() As String
        Get
            Return ResourceManager.GetString("xCompaniesCompanyNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompaniesCompanyNoteDescription() As String
        Get
            Return ResourceManager.GetString("xCompaniesCompanyNoteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompaniesCompanyTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("xCompaniesCompanyTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompaniesCompanyWebsiteDescription() As String
        Get
            Return ResourceManager.GetString("xCompaniesCompanyWebsiteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompaniesDescription() As String
        Get
            Return ResourceManager.GetString("xCompaniesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompaniesName() As String
        Get
            Return ResourceManager.GetString("xCompaniesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompanyTypesCompanyTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("xCompanyTypesCompanyTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompanyTypesCompanyTypeNameDescription() As String
        Get
            Return ResourceManager.GetString("xCompanyTypesCompanyTypeNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompanyTypesCompanyTypeShowDescription() As String
        Get
            Return ResourceManager.GetString("xCompanyTypesCompanyTypeShowDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompanyTypesDescription() As String
        Get
            Return ResourceManager.GetString("xCompanyTypesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCompanyTypesName() As String
        Get
            Return ResourceManager.GetString("xCompanyTypesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xConfigurationsConfigurationKeyDescription() As String
        Get
            Return ResourceManager.GetString("xConfigurationsConfigurationKeyDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xConfigurationsConfigurationPCDescription() As String
        Get
            Return ResourceManager.GetString("xConfigurationsConfigurationPCDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xConfigurationsConfigurationValueDescription() As String
        Get
            Return ResourceManager.GetString("xConfigurationsConfigurationValueDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xConfigurationsDescription() As String
        Get
            Return ResourceManager.GetString("xConfigurationsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xConfigurationsName() As String
        Get
            Return ResourceManager.GetString("xConfigurationsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsCompanyIDDescription() As String
        Get
            Return ResourceManager.GetString("xContactsCompanyIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsContactCodeDescription() As String
        Get
            Return ResourceManager.GetString("xContactsContactCodeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsContactEmailDescription() As String
        Get
            Return ResourceManager.GetString("xContactsContactEmailDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsContactFaxDescription() As String
        Get
            Return ResourceManager.GetString("xContactsContactFaxDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsContactFirstNameDescription() As String
        Get
            Return ResourceManager.GetString("xContactsContactFirstNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsContactIDDescription() As String
        Get
            Return ResourceManager.GetString("xContactsContactIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsContactInitialsDescription() As String
        Get
            Return ResourceManager.GetString("xContactsContactInitialsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsContactIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("xContactsContactIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsContactLastNameDescription() As String
        Get
            Return ResourceManager.GetString("xContactsContactLastNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsContactMobileDescription() As String
        Get
            Return ResourceManager.GetString("xContactsContactMobileDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsContactNoteDescription() As String
        Get
            Return ResourceManager.GetString("xContactsContactNoteDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsContactPhone1Description() As String
        Get
            Return ResourceManager.GetString("xContactsContactPhone1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsContactPhone2Description() As String
        Get
            Return ResourceManager.GetString("xContactsContactPhone2Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsContactPictureDescription() As String
        Get
            Return ResourceManager.GetString("xContactsContactPictureDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsContactPositionDescription() As String
        Get
            Return ResourceManager.GetString("xContactsContactPositionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsDepartmentIDDescription() As String
        Get
            Return ResourceManager.GetString("xContactsDepartmentIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsDescription() As String
        Get
            Return ResourceManager.GetString("xContactsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsName() As String
        Get
            Return ResourceManager.GetString("xContactsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xContactsSalutationIDDescription() As String
        Get
            Return ResourceManager.GetString("xContactsSalutationIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCountriesCountryCodeDescription() As String
        Get
            Return ResourceManager.GetString("xCountriesCountryCodeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCountriesCountryIDDescription() As String
        Get
            Return ResourceManager.GetString("xCountriesCountryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCountriesCountryNameDescription() As String
        Get
            Return ResourceManager.GetString("xCountriesCountryNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCountriesDescription() As String
        Get
            Return ResourceManager.GetString("xCountriesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xCountriesName() As String
        Get
            Return ResourceManager.GetString("xCountriesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xDefaultsDefaultIDDescription() As String
        Get
            Return ResourceManager.GetString("xDefaultsDefaultIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xDefaultsDefaultKeyDescription() As String
        Get
            Return ResourceManager.GetString("xDefaultsDefaultKeyDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xDefaultsDefaultValueDescription() As String
        Get
            Return ResourceManager.GetString("xDefaultsDefaultValueDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xDefaultsDescription() As String
        Get
            Return ResourceManager.GetString("xDefaultsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xDefaultsName() As String
        Get
            Return ResourceManager.GetString("xDefaultsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xDepartmentDepartmentCodeDescription() As String
        Get
            Return ResourceManager.GetString("xDepartmentDepartmentCodeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xDepartmentDepartmentIDDescription() As String
        Get
            Return ResourceManager.GetString("xDepartmentDepartmentIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xDepartmentDepartmentIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("xDepartmentDepartmentIsActiveDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xDepartmentDepartmentNameDescription() As String
        Get
            Return ResourceManager.GetString("xDepartmentDepartmentNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xDepartmentDescription() As String
        Get
            Return ResourceManager.GetString("xDepartmentDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xDepartmentName() As String
        Get
            Return ResourceManager.GetString("xDepartmentName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xErrorLoggingDescription() As String
        Get
            Return ResourceManager.GetString("xErrorLoggingDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xErrorLoggingLogDateDescription() As String
        Get
            Return ResourceManager.GetString("xErrorLoggingLogDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xErrorLoggingLogDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("xErrorLoggingLogDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xErrorLoggingLogIdDescription() As String
        Get
            Return ResourceManager.GetString("xErrorLoggingLogIdDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xErrorLoggingName() As String
        Get
            Return ResourceManager.GetString("xErrorLoggingName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xErrorLoggingUserIDDescription() As String
        Get
            Return ResourceManager.GetString("xErrorLoggingUserIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xLicensesDescription() As String
        Get
            Return ResourceManager.GetString("xLicensesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xLicenseServerDescription() As String
        Get
            Return ResourceManager.GetString("xLicenseServerDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xLicenseServerLicenseServerDateDescription() As String
        Get
            Return ResourceManager.GetString("xLicenseServerLicenseServerDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xLicenseServerLicenseServerKeyDescription() As String
        Get
            Return ResourceManager.GetString("xLicenseServerLicenseServerKeyDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xLicenseServerLicenseServerValueDescription() As String
        Get
            Return ResourceManager.GetString("xLicenseServerLicenseServerValueDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xLicenseServerName() As String
        Get
            Return ResourceManager.GetString("xLicenseServerName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xLicensesLicenseDateDescription() As String
        Get
            Return ResourceManager.GetString("xLicensesLicenseDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xLicensesLicenseKeyDescription() As String
        Get
            Return ResourceManager.GetString("xLicensesLicenseKeyDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xLicensesLicenseValueDescription() As String
        Get
            Return ResourceManager.GetString("xLicensesLicenseValueDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xLicensesName() As String
        Get
            Return ResourceManager.GetString("xLicensesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xPostcodesDescription() As String
        Get
            Return ResourceManager.GetString("xPostcodesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xPostcodesName() As String
        Get
            Return ResourceManager.GetString("xPostcodesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xPostcodesPostcodeIDDescription() As String
        Get
            Return ResourceManager.GetString("xPostcodesPostcodeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xPostcodesPostcodeNumberDescription() As String
        Get
            Return ResourceManager.GetString("xPostcodesPostcodeNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xPrivilegesDescription() As String
        Get
            Return ResourceManager.GetString("xPrivilegesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xPrivilegesName() As String
        Get
            Return ResourceManager.GetString("xPrivilegesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xPrivilegesPrivilegeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("xPrivilegesPrivilegeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xPrivilegesPrivilegeIDDescription() As String
        Get
            Return ResourceManager.GetString("xPrivilegesPrivilegeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xPrivilegesPrivilegeLevelDescription() As String
        Get
            Return ResourceManager.GetString("xPrivilegesPrivilegeLevelDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xSalutationDescription() As String
        Get
            Return ResourceManager.GetString("xSalutationDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xSalutationName() As String
        Get
            Return ResourceManager.GetString("xSalutationName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xSalutationSalutationIDDescription() As String
        Get
            Return ResourceManager.GetString("xSalutationSalutationIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xSalutationSalutationNameDescription() As String
        Get
            Return ResourceManager.GetString("xSalutationSalutationNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xStatesDescription() As String
        Get
            Return ResourceManager.GetString("xStatesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xStatesName() As String
        Get
            Return ResourceManager.GetString("xStatesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xStatesStateIDDescription() As String
        Get
            Return ResourceManager.GetString("xStatesStateIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xStatesStateNameDescription() As String
        Get
            Return ResourceManager.GetString("xStatesStateNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xStatusDescription() As String
        Get
            Return ResourceManager.GetString("xStatusDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xStatusName() As String
        Get
            Return ResourceManager.GetString("xStatusName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xStatusStatusIDDescription() As String
        Get
            Return ResourceManager.GetString("xStatusStatusIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xStatusStatusNameDescription() As String
        Get
            Return ResourceManager.GetString("xStatusStatusNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xSuburbsDescription() As String
        Get
            Return ResourceManager.GetString("xSuburbsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property xSuburbsName() As String
        Get
            Return ResourceManager.GetString("xSuburbsName", resourceCulture)
        End Get
    End Property
End Class

'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0")>  _
Partial Friend Class StringResources
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("StringResources", GetType(StringResources).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    Friend Shared ReadOnly Property aChargeTypeChargeTypeCategoryDescription() As String
        Get
            Return ResourceManager.GetString("aChargeTypeChargeTypeCategoryDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aChargeTypeChargeTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aChargeTypeChargeTypeDescriptionDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aChargeTypeChargeTypeGroupDescription() As String
        Get
            Return ResourceManager.GetString("aChargeTypeChargeTypeGroupDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aChargeTypeChargeTypeHyRateDescription() As String
        Get
            Return ResourceManager.GetString("aChargeTypeChargeTypeHyRateDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aChargeTypeChargeTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("aChargeTypeChargeTypeIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aChargeTypeChargeTypeOrderDescription() As String
        Get
            Return ResourceManager.GetString("aChargeTypeChargeTypeOrderDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aChargeTypeChargeTypeRateDescription() As String
        Get
            Return ResourceManager.GetString("aChargeTypeChargeTypeRateDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aChargeTypeDescription() As String
        Get
            Return ResourceManager.GetString("aChargeTypeDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aChargeTypeName() As String
        Get
            Return ResourceManager.GetString("aChargeTypeName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aClientSupplyClientSupplyDateDescription() As String
        Get
            Return ResourceManager.GetString("aClientSupplyClientSupplyDateDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aClientSupplyClientSupplyDeliveryDocketDescription() As String
        Get
            Return ResourceManager.GetString("aClientSupplyClientSupplyDeliveryDocketDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aClientSupplyClientSupplyHeatNumberDescription() As String
        Get
            Return ResourceManager.GetString("aClientSupplyClientSupplyHeatNumberDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aClientSupplyClientSupplyIDDescription() As String
        Get
            Return ResourceManager.GetString("aClientSupplyClientSupplyIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aClientSupplyClientSupplyInvoiceNoDescription() As String
        Get
            Return ResourceManager.GetString("aClientSupplyClientSupplyInvoiceNoDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aClientSupplyClientSupplyIsReturnDescription() As String
        Get
            Return ResourceManager.GetString("aClientSupplyClientSupplyIsReturnDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aClientSupplyClientSupplyPartDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aClientSupplyClientSupplyPartDescriptionDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aClientSupplyClientSupplyPartNumberDescription() As String
        Get
            Return ResourceManager.GetString("aClientSupplyClientSupplyPartNumberDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aClientSupplyClientSupplyQuantityDescription() As String
        Get
            Return ResourceManager.GetString("aClientSupplyClientSupplyQuantityDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aClientSupplyClientSupplyQuantityUsedDescription() As String
        Get
            Return ResourceManager.GetString("aClientSupplyClientSupplyQuantityUsedDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aClientSupplyClientSupplyReturnDateDescription() As String
        Get
            Return ResourceManager.GetString("aClientSupplyClientSupplyReturnDateDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aClientSupplyClientSupplySupplierDescription() As String
        Get
            Return ResourceManager.GetString("aClientSupplyClientSupplySupplierDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aClientSupplyDescription() As String
        Get
            Return ResourceManager.GetString("aClientSupplyDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aClientSupplyJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aClientSupplyJobIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aClientSupplyName() As String
        Get
            Return ResourceManager.GetString("aClientSupplyName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aConstructionCodesConstructionCodeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aConstructionCodesConstructionCodeDescriptionDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aConstructionCodesConstructionCodeIDDescription() As String
        Get
            Return ResourceManager.GetString("aConstructionCodesConstructionCodeIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aConstructionCodesDescription() As String
        Get
            Return ResourceManager.GetString("aConstructionCodesDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aConstructionCodesName() As String
        Get
            Return ResourceManager.GetString("aConstructionCodesName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aContactUserLnkContactIDDescription() As String
        Get
            Return ResourceManager.GetString("aContactUserLnkContactIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aContactUserLnkContactUserIDDescription() As String
        Get
            Return ResourceManager.GetString("aContactUserLnkContactUserIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aContactUserLnkDescription() As String
        Get
            Return ResourceManager.GetString("aContactUserLnkDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aContactUserLnkName() As String
        Get
            Return ResourceManager.GetString("aContactUserLnkName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aContactUserLnkUserIDDescription() As String
        Get
            Return ResourceManager.GetString("aContactUserLnkUserIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aEmployeeProceduresContactIDDescription() As String
        Get
            Return ResourceManager.GetString("aEmployeeProceduresContactIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aEmployeeProceduresDescription() As String
        Get
            Return ResourceManager.GetString("aEmployeeProceduresDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aEmployeeProceduresEmployeeProcedureExpireDateDescription() As String
        Get
            Return ResourceManager.GetString("aEmployeeProceduresEmployeeProcedureExpireDateDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aEmployeeProceduresEmployeeProcedureIDDescription() As String
        Get
            Return ResourceManager.GetString("aEmployeeProceduresEmployeeProcedureIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aEmployeeProceduresEmployeeProcedureIsExpiredDescription() As String
        Get
            Return ResourceManager.GetString("aEmployeeProceduresEmployeeProcedureIsExpiredDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aEmployeeProceduresName() As String
        Get
            Return ResourceManager.GetString("aEmployeeProceduresName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aEmployeeProceduresProcedureIDDescription() As String
        Get
            Return ResourceManager.GetString("aEmployeeProceduresProcedureIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aEquipmentDescription() As String
        Get
            Return ResourceManager.GetString("aEquipmentDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aEquipmentEquipmentCodeDescription() As String
        Get
            Return ResourceManager.GetString("aEquipmentEquipmentCodeDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aEquipmentEquipmentDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aEquipmentEquipmentDescriptionDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aEquipmentEquipmentIDDescription() As String
        Get
            Return ResourceManager.GetString("aEquipmentEquipmentIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aEquipmentEquipmentIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("aEquipmentEquipmentIsActiveDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aEquipmentEquipmentRateDescription() As String
        Get
            Return ResourceManager.GetString("aEquipmentEquipmentRateDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aEquipmentName() As String
        Get
            Return ResourceManager.GetString("aEquipmentName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroHoursChargeTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("aHydroHoursChargeTypeIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroHoursDescription() As String
        Get
            Return ResourceManager.GetString("aHydroHoursDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroHoursHydroHourDateDescription() As String
        Get
            Return ResourceManager.GetString("aHydroHoursHydroHourDateDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroHoursHydroHourIDDescription() As String
        Get
            Return ResourceManager.GetString("aHydroHoursHydroHourIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroHoursHydroHourQuantityDescription() As String
        Get
            Return ResourceManager.GetString("aHydroHoursHydroHourQuantityDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroHoursHydroHourTaskDescription() As String
        Get
            Return ResourceManager.GetString("aHydroHoursHydroHourTaskDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroHoursHydroNameDescription() As String
        Get
            Return ResourceManager.GetString("aHydroHoursHydroNameDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroHoursJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aHydroHoursJobIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroHoursName() As String
        Get
            Return ResourceManager.GetString("aHydroHoursName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroSummaryChargeTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("aHydroSummaryChargeTypeIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroSummaryDescription() As String
        Get
            Return ResourceManager.GetString("aHydroSummaryDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroSummaryHydroSummaryChargeDescription() As String
        Get
            Return ResourceManager.GetString("aHydroSummaryHydroSummaryChargeDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroSummaryHydroSummaryIDDescription() As String
        Get
            Return ResourceManager.GetString("aHydroSummaryHydroSummaryIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroSummaryHydroSummaryQuantityDescription() As String
        Get
            Return ResourceManager.GetString("aHydroSummaryHydroSummaryQuantityDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroSummaryHydroSummaryQuoteUnitDescription() As String
        Get
            Return ResourceManager.GetString("aHydroSummaryHydroSummaryQuoteUnitDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroSummaryHydroSummaryTotalDescription() As String
        Get
            Return ResourceManager.GetString("aHydroSummaryHydroSummaryTotalDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroSummaryHydroSummaryVarianceDescription() As String
        Get
            Return ResourceManager.GetString("aHydroSummaryHydroSummaryVarianceDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroSummaryHydroSummaryVarianceTotalDescription() As String
        Get
            Return ResourceManager.GetString("aHydroSummaryHydroSummaryVarianceTotalDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroSummaryJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aHydroSummaryJobIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aHydroSummaryName() As String
        Get
            Return ResourceManager.GetString("aHydroSummaryName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInventoryDescription() As String
        Get
            Return ResourceManager.GetString("aInventoryDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInventoryInventoryAssignedDescription() As String
        Get
            Return ResourceManager.GetString("aInventoryInventoryAssignedDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInventoryInventoryBatchNoDescription() As String
        Get
            Return ResourceManager.GetString("aInventoryInventoryBatchNoDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInventoryInventoryHeatCertDescription() As String
        Get
            Return ResourceManager.GetString("aInventoryInventoryHeatCertDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInventoryInventoryHeatNoDescription() As String
        Get
            Return ResourceManager.GetString("aInventoryInventoryHeatNoDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInventoryInventoryIDDescription() As String
        Get
            Return ResourceManager.GetString("aInventoryInventoryIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInventoryInventoryMaximumLevelDescription() As String
        Get
            Return ResourceManager.GetString("aInventoryInventoryMaximumLevelDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInventoryInventoryMinimumLevelDescription() As String
        Get
            Return ResourceManager.GetString("aInventoryInventoryMinimumLevelDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInventoryInventoryOnOrderDescription() As String
        Get
            Return ResourceManager.GetString("aInventoryInventoryOnOrderDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInventoryInventoryQuantityOnHandDescription() As String
        Get
            Return ResourceManager.GetString("aInventoryInventoryQuantityOnHandDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInventoryLocationIDDescription() As String
        Get
            Return ResourceManager.GetString("aInventoryLocationIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInventoryName() As String
        Get
            Return ResourceManager.GetString("aInventoryName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInventoryPartIDDescription() As String
        Get
            Return ResourceManager.GetString("aInventoryPartIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInvoicesDescription() As String
        Get
            Return ResourceManager.GetString("aInvoicesDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInvoicesInvoiceDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aInvoicesInvoiceDescriptionDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInvoicesInvoiceIDDescription() As String
        Get
            Return ResourceManager.GetString("aInvoicesInvoiceIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aInvoicesName() As String
        Get
            Return ResourceManager.GetString("aInvoicesName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartBatchNumberDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartBatchNumberDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartCertificateIndexDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartCertificateIndexDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartDispatchNumberDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartDispatchNumberDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartHeatCertificateDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartHeatCertificateDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartHeatNumberDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartHeatNumberDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartInvoiceIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartInvoiceIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartIsCancelledDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartIsCancelledDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartIsClientSuppliedDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartIsClientSuppliedDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartIsInvoicedDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartIsInvoicedDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartIsOrderedDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartIsOrderedDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartIsReceivedDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartIsReceivedDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartIsStoreDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartIsStoreDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartLengthDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartLengthDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartOrderIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartOrderIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartSpoolIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartSpoolIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartWeld1Description() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartWeld1Description", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartWeld2Description() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartWeld2Description", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartWeld3Description() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartWeld3Description", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartWeld4Description() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartWeld4Description", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsJobPartWeld5Description() As String
        Get
            Return ResourceManager.GetString("aJobPartsJobPartWeld5Description", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsName() As String
        Get
            Return ResourceManager.GetString("aJobPartsName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobPartsPartIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobPartsPartIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsCompanyIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobsCompanyIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsConstructionCodeIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobsConstructionCodeIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsDescription() As String
        Get
            Return ResourceManager.GetString("aJobsDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobSectionsDescription() As String
        Get
            Return ResourceManager.GetString("aJobSectionsDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobSectionsJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobSectionsJobIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobSectionsJobSectionDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aJobSectionsJobSectionDescriptionDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobSectionsJobSectionIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobSectionsJobSectionIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobSectionsJobSectionSelectDescription() As String
        Get
            Return ResourceManager.GetString("aJobSectionsJobSectionSelectDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobSectionsName() As String
        Get
            Return ResourceManager.GetString("aJobSectionsName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsJobContactIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobsJobContactIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsJobDateDescription() As String
        Get
            Return ResourceManager.GetString("aJobsJobDateDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsJobDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aJobsJobDescriptionDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsJobEmailDescription() As String
        Get
            Return ResourceManager.GetString("aJobsJobEmailDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsJobHydroTestTypeDescription() As String
        Get
            Return ResourceManager.GetString("aJobsJobHydroTestTypeDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobsJobIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsJobNoteDescription() As String
        Get
            Return ResourceManager.GetString("aJobsJobNoteDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsJobNumberDescription() As String
        Get
            Return ResourceManager.GetString("aJobsJobNumberDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsJobOrderNumberDescription() As String
        Get
            Return ResourceManager.GetString("aJobsJobOrderNumberDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsJobPhoneDescription() As String
        Get
            Return ResourceManager.GetString("aJobsJobPhoneDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsJobRequestHydroTestDescription() As String
        Get
            Return ResourceManager.GetString("aJobsJobRequestHydroTestDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsJobRequestSurfaceTestDescription() As String
        Get
            Return ResourceManager.GetString("aJobsJobRequestSurfaceTestDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsJobRevisionDescription() As String
        Get
            Return ResourceManager.GetString("aJobsJobRevisionDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsJobSurfaceTestTypeDescription() As String
        Get
            Return ResourceManager.GetString("aJobsJobSurfaceTestTypeDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsMaterialIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobsMaterialIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsName() As String
        Get
            Return ResourceManager.GetString("aJobsName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsStatusIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobsStatusIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobsSupervisorIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobsSupervisorIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobTestsDescription() As String
        Get
            Return ResourceManager.GetString("aJobTestsDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobTestsJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobTestsJobIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobTestsJobTestIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobTestsJobTestIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobTestsJobTestPercentageDescription() As String
        Get
            Return ResourceManager.GetString("aJobTestsJobTestPercentageDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobTestsName() As String
        Get
            Return ResourceManager.GetString("aJobTestsName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aJobTestsTestIDDescription() As String
        Get
            Return ResourceManager.GetString("aJobTestsTestIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aLocationsDescription() As String
        Get
            Return ResourceManager.GetString("aLocationsDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aLocationsLocationDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aLocationsLocationDescriptionDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aLocationsLocationIDDescription() As String
        Get
            Return ResourceManager.GetString("aLocationsLocationIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aLocationsName() As String
        Get
            Return ResourceManager.GetString("aLocationsName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aMaterialsDescription() As String
        Get
            Return ResourceManager.GetString("aMaterialsDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aMaterialsMaterialDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aMaterialsMaterialDescriptionDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aMaterialsMaterialIDDescription() As String
        Get
            Return ResourceManager.GetString("aMaterialsMaterialIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aMaterialsName() As String
        Get
            Return ResourceManager.GetString("aMaterialsName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aMeasureUnitsDescription() As String
        Get
            Return ResourceManager.GetString("aMeasureUnitsDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aMeasureUnitsMeasureUnitDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aMeasureUnitsMeasureUnitDescriptionDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aMeasureUnitsMeasureUnitIDDescription() As String
        Get
            Return ResourceManager.GetString("aMeasureUnitsMeasureUnitIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aMeasureUnitsName() As String
        Get
            Return ResourceManager.GetString("aMeasureUnitsName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestName() As String
        Get
            Return ResourceManager.GetString("aNDTRequestName", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestCodeDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestCodeDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestCommentDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestCommentDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestDateDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestDateDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestDrawingDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestDrawingDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestIDDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestIsCancelledDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestIsCancelledDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestIsCompleteDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestIsCompleteDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestJobIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestLocationDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestLocationDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestMaterialDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestMaterialDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestNDTTypeDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestNDTTypeDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestODDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestODDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestProductionTestDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestProductionTestDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestSpoolNoDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestSpoolNoDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestTypeDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestTypeDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestVisualDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestVisualDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestWelderCodeDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestWelderCodeDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestWeldNoDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestWeldNoDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestWeldPassDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestWeldPassDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestWPSDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestWPSDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestNDTRequestWTDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestNDTRequestWTDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aNDTRequestWeldIDDescription() As String
        Get
            Return ResourceManager.GetString("aNDTRequestWeldIDDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aOrderJobsDescription() As String
        Get
            Return ResourceManager.GetString("aOrderJobsDescription", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property aOrderJobsJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aOrderJobsJobIDDescription", resourceCulture)
        End Get
    End Property
    
End Class

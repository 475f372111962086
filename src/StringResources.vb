' Exposes a catalog of localized text entries as Friend Shared read-only properties, so callers in
' the same assembly read a string by property name instead of passing key literals around. Every
' getter hands one hard-coded key, spelled exactly like its own property name, to
' ResourceManager.GetString together with resourceCulture, both reached unqualified as shared
' members. Nothing is cached in these getters: each read performs a new lookup, so a change to
' resourceCulture takes effect on the next access. Keys form families by stem, with suffixes such
' as Name, Description and Parameter, and the properties are listed in case-insensitive
' alphabetical order of key.
Partial Friend Class StringResources

    ''' <summary>
    ''' The key literal is not checked by the compiler, so if it drifts from the entry name in the
    ''' resource data, GetString finds nothing and this property returns Nothing at run time instead
    ''' of failing the build. Rename the property, the literal and the resource entry together. This
    ''' is the only key with the aTests stem, and it sorts ahead of aTestTypes because case is
    ''' ignored: comparing aTests with aTestT, the letters s and t decide it, and s comes first.
    ''' </summary>
    Friend Shared ReadOnly Property aTestsTestWeldTypeDescription() As String
        Get
            Return ResourceManager.GetString("aTestsTestWeldTypeDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' First of four aTestTypes keys, running through aTestTypesTestTypeIDDescription. Description
    ''' precedes Name here because d sorts before n, and both precede the TestType entries because t
    ''' comes last of the three.
    ''' </summary>
    Friend Shared ReadOnly Property aTestTypesDescription() As String
        Get
            Return ResourceManager.GetString("aTestTypesDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' When resourceCulture names a specific culture that has no entry for this key,
    ''' ResourceManager falls back through the parent cultures to the neutral resources before
    ''' giving up. When resourceCulture is Nothing, GetString uses the current thread's UI culture
    ''' instead, so the same property can return different text on different threads.
    ''' </summary>
    Friend Shared ReadOnly Property aTestTypesName() As String
        Get
            Return ResourceManager.GetString("aTestTypesName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The doubled Description in this key is part of the literal entry name and must be kept
    ''' exactly as written. Lookup matches the whole key, not a prefix, so this entry is unrelated
    ''' to aTestTypesDescription even though that key is a leading part of this one.
    ''' </summary>
    Friend Shared ReadOnly Property aTestTypesTestTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aTestTypesTestTypeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTestTypesTestTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("aTestTypesTestTypeIDDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Start of the aTraceability family, thirty-six properties ending at
    ''' aTraceabilityTraceabilityWeldNumberDescription. All of them read the same way and differ
    ''' only in the key they pass.
    ''' </summary>
    Friend Shared ReadOnly Property aTraceabilityDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Other families carry a key ending in JobIDDescription as well, such as aVariationMaterials,
    ''' aVariations and aVariationsSummary. Each is a separate resource entry, so editing the text
    ''' behind this key leaves the others unchanged.
    ''' </summary>
    Friend Shared ReadOnly Property aTraceabilityJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityJobIDDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Name sits before every aTraceabilityTraceability key because n precedes t once case is
    ''' ignored, and after aTraceabilityJobIDDescription because j precedes n.
    ''' </summary>
    Friend Shared ReadOnly Property aTraceabilityName() As String
        Get
            Return ResourceManager.GetString("aTraceabilityName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Batch1 through Batch4 are four independent literal keys. Nothing here builds a key from a
    ''' number, so a fifth batch would need its own property and its own resource entry, placed
    ''' right after Batch4Description to keep the order.
    ''' </summary>
    Friend Shared ReadOnly Property aTraceabilityTraceabilityBatch1Description() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityBatch1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityBatch2Description() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityBatch2Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityBatch3Description() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityBatch3Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityBatch4Description() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityBatch4Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityDrawingDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityDrawingDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' HeatCert, HeatIndex and HeatNo follow one another because the first letter after Heat
    ''' decides the order: c, then i, then n.
    ''' </summary>
    Friend Shared ReadOnly Property aTraceabilityTraceabilityHeatCertDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityHeatCertDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityHeatIndexDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityHeatIndexDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityHeatNoDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityHeatNoDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The IDDescription key sorts before IsVisualDescription because, ignoring case, the second
    ''' letters d and s are compared and d comes first.
    ''' </summary>
    Friend Shared ReadOnly Property aTraceabilityTraceabilityIDDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityIsVisualDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityIsVisualDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityMPDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityMPDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' NDTReportNo precedes NDTResult because the keys agree through NDTRe, and then p precedes s.
    ''' </summary>
    Friend Shared ReadOnly Property aTraceabilityTraceabilityNDTReportNoDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityNDTReportNoDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityNDTResultDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityNDTResultDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityPartDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityPartDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityPartUniqIDDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityPartUniqIDDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Pass1 to Pass4 form another numbered set of four literal keys, matching the Batch, Process
    ''' and WelderID sets in this family. Each entry is looked up on its own and none is derived
    ''' from another.
    ''' </summary>
    Friend Shared ReadOnly Property aTraceabilityTraceabilityPass1Description() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityPass1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityPass2Description() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityPass2Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityPass3Description() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityPass3Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityPass4Description() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityPass4Description", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Procedure sits between Pass4 and Process1 for two reasons. Comparing Pass with Proc, a
    ''' precedes r. Comparing Procedure with Process, the keys agree through Proce, and then d
    ''' precedes s.
    ''' </summary>
    Friend Shared ReadOnly Property aTraceabilityTraceabilityProcedureDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityProcedureDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityProcess1Description() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityProcess1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityProcess2Description() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityProcess2Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityProcess3Description() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityProcess3Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityProcess4Description() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityProcess4Description", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' RT, SpoolNumber and UT are ordered r, s, u. Short keys like these get no special placement;
    ''' only their letters count.
    ''' </summary>
    Friend Shared ReadOnly Property aTraceabilityTraceabilityRTDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityRTDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilitySpoolNumberDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilitySpoolNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityUTDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityUTDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' WeldDate comes before the WelderID keys because, after Weld, d precedes e.
    ''' </summary>
    Friend Shared ReadOnly Property aTraceabilityTraceabilityWeldDateDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityWeldDateDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' WelderID1 through WelderID4 are four separate entries. A caller that needs the nth one has
    ''' to choose among these properties itself, because none of them takes an index.
    ''' </summary>
    Friend Shared ReadOnly Property aTraceabilityTraceabilityWelderID1Description() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityWelderID1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityWelderID2Description() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityWelderID2Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityWelderID3Description() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityWelderID3Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aTraceabilityTraceabilityWelderID4Description() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityWelderID4Description", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' WeldNumber closes the aTraceability family. After Weld, the letters d, e and n order
    ''' WeldDate, then the four WelderID keys, then this one.
    ''' </summary>
    Friend Shared ReadOnly Property aTraceabilityTraceabilityWeldNumberDescription() As String
        Get
            Return ResourceManager.GetString("aTraceabilityTraceabilityWeldNumberDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Start of the aVariationMaterials family, fifteen properties through
    ''' aVariationMaterialsVariationMaterialSupplierIDDescription. It sorts before aVariations
    ''' because, after aVariation, m precedes s.
    ''' </summary>
    Friend Shared ReadOnly Property aVariationMaterialsDescription() As String
        Get
            Return ResourceManager.GetString("aVariationMaterialsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationMaterialsJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aVariationMaterialsJobIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationMaterialsName() As String
        Get
            Return ResourceManager.GetString("aVariationMaterialsName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationMaterialsVaiationMaterialAmountDescription() As String
        Get
            Return ResourceManager.GetString("aVariationMaterialsVaiationMaterialAmountDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' CostEx and CostInc are distinct keys with distinct entries. Reading one never yields the
    ''' other's text, even when one of them is missing, because the result is then Nothing rather
    ''' than a neighbouring value.
    ''' </summary>
    Friend Shared ReadOnly Property aVariationMaterialsVariationMaterialCostExDescription() As String
        Get
            Return ResourceManager.GetString("aVariationMaterialsVariationMaterialCostExDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationMaterialsVariationMaterialCostIncDescription() As String
        Get
            Return ResourceManager.GetString("aVariationMaterialsVariationMaterialCostIncDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationMaterialsVariationMaterialDateDescription() As String
        Get
            Return ResourceManager.GetString("aVariationMaterialsVariationMaterialDateDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' DD follows Date because, after VariationMaterialD, the letter a is compared with the second
    ''' D, and a comes first.
    ''' </summary>
    Friend Shared ReadOnly Property aVariationMaterialsVariationMaterialDDDescription() As String
        Get
            Return ResourceManager.GetString("aVariationMaterialsVariationMaterialDDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationMaterialsVariationMaterialHeatCertDescription() As String
        Get
            Return ResourceManager.GetString("aVariationMaterialsVariationMaterialHeatCertDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' HeatNo follows HeatCert because c precedes n. Other families carry HeatNo or HeatNumber keys
    ''' of their own, each stored as a separate entry.
    ''' </summary>
    Friend Shared ReadOnly Property aVariationMaterialsVariationMaterialHeatNoDescription() As String
        Get
            Return ResourceManager.GetString("aVariationMaterialsVariationMaterialHeatNoDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationMaterialsVariationMaterialIDDescription() As String
        Get
            Return ResourceManager.GetString("aVariationMaterialsVariationMaterialIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationMaterialsVariationMaterialPartDescription() As String
        Get
            Return ResourceManager.GetString("aVariationMaterialsVariationMaterialPartDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' PO precedes Quantity and SupplierID in the usual p, q, s order. The two capitals in PO make
    ''' no difference to sorting because case is ignored.
    ''' </summary>
    Friend Shared ReadOnly Property aVariationMaterialsVariationMaterialPODescription() As String
        Get
            Return ResourceManager.GetString("aVariationMaterialsVariationMaterialPODescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationMaterialsVariationMaterialQuantityDescription() As String
        Get
            Return ResourceManager.GetString("aVariationMaterialsVariationMaterialQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationMaterialsVariationMaterialSupplierIDDescription() As String
        Get
            Return ResourceManager.GetString("aVariationMaterialsVariationMaterialSupplierIDDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The aVariations keys begin here. ChargeTypeIDDescription leads because c precedes d in
    ''' Description and j in JobID.
    ''' </summary>
    Friend Shared ReadOnly Property aVariationsChargeTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsChargeTypeIDDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Same suffix pattern as the other family-level Description entries. Its text is separate from
    ''' aVariationsSummaryDescription, which has its own key further down.
    ''' </summary>
    Friend Shared ReadOnly Property aVariationsDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationsJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsJobIDDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' After this Name entry the aVariationsSummary keys follow before the rest of aVariations.
    ''' Comparing the letter after aVariations, n precedes s, and s precedes v in VariationDate.
    ''' </summary>
    Friend Shared ReadOnly Property aVariationsName() As String
        Get
            Return ResourceManager.GetString("aVariationsName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Start of the aVariationsSummary family, twelve properties through
    ''' aVariationsSummaryVariationSummaryVarianceTotalDescription. It sits in the middle of the
    ''' aVariations keys because ordering uses the whole key, not the family stem.
    ''' </summary>
    Friend Shared ReadOnly Property aVariationsSummaryChargeTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsSummaryChargeTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationsSummaryDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsSummaryDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationsSummaryJobIDDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsSummaryJobIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationsSummaryName() As String
        Get
            Return ResourceManager.GetString("aVariationsSummaryName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Charge precedes ID, Number and Quantity in the usual c, i, n, q order. Other families carry
    ''' their own Charge and Quantity keys.
    ''' </summary>
    Friend Shared ReadOnly Property aVariationsSummaryVariationSummaryChargeDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsSummaryVariationSummaryChargeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationsSummaryVariationSummaryIDDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsSummaryVariationSummaryIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationsSummaryVariationSummaryNumberDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsSummaryVariationSummaryNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationsSummaryVariationSummaryQuantityDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsSummaryVariationSummaryQuantityDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Quoted follows Quantity because, after Qu, a precedes o.
    ''' </summary>
    Friend Shared ReadOnly Property aVariationsSummaryVariationSummaryQuotedDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsSummaryVariationSummaryQuotedDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationsSummaryVariationSummaryTotalDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsSummaryVariationSummaryTotalDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Variance precedes VarianceTotal because a key that is a leading part of a longer key sorts
    ''' first. Both are looked up separately, and neither is built from the other.
    ''' </summary>
    Friend Shared ReadOnly Property aVariationsSummaryVariationSummaryVarianceDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsSummaryVariationSummaryVarianceDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationsSummaryVariationSummaryVarianceTotalDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsSummaryVariationSummaryVarianceTotalDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The remaining aVariations entries resume here, all sharing the VariationX prefix, ordered d,
    ''' d, i, n, n, q. Within the two d keys, Date precedes Description because a precedes e.
    ''' </summary>
    Friend Shared ReadOnly Property aVariationsVariationDateDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsVariationDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationsVariationDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsVariationDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationsVariationIDDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsVariationIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationsVariationNameDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsVariationNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationsVariationNumberDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsVariationNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property aVariationsVariationQuantityDescription() As String
        Get
            Return ResourceManager.GetString("aVariationsVariationQuantityDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Start of the avwc1EmployeeProcedures family of nine keys. It is one of three similarly named
    ''' families, together with avwcEmployeeProcedures and avwEmployeeProcedures. All three are
    ''' independent sets of entries, so editing text in one does not change the others.
    ''' </summary>
    Friend Shared ReadOnly Property avwc1EmployeeProceduresContactFirstNameDescription() As String
        Get
            Return ResourceManager.GetString("avwc1EmployeeProceduresContactFirstNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwc1EmployeeProceduresContactIDDescription() As String
        Get
            Return ResourceManager.GetString("avwc1EmployeeProceduresContactIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwc1EmployeeProceduresContactLastNameDescription() As String
        Get
            Return ResourceManager.GetString("avwc1EmployeeProceduresContactLastNameDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Description is ordered after the ContactLastName entry because co precedes de.
    ''' </summary>
    Friend Shared ReadOnly Property avwc1EmployeeProceduresDescription() As String
        Get
            Return ResourceManager.GetString("avwc1EmployeeProceduresDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwc1EmployeeProceduresEmployeeProcedureExpireDateDescription() As String
        Get
            Return ResourceManager.GetString("avwc1EmployeeProceduresEmployeeProcedureExpireDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwc1EmployeeProceduresEmployeeProcedureIDDescription() As String
        Get
            Return ResourceManager.GetString("avwc1EmployeeProceduresEmployeeProcedureIDDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' This Parameter key sits among the Description keys purely by spelling. Ignoring case,
    ''' EmployeeProcedureID, lngID and Name compare as e, l, n.
    ''' </summary>
    Friend Shared ReadOnly Property avwc1EmployeeProcedureslngIDParameter() As String
        Get
            Return ResourceManager.GetString("avwc1EmployeeProcedureslngIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwc1EmployeeProceduresName() As String
        Get
            Return ResourceManager.GetString("avwc1EmployeeProceduresName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwc1EmployeeProceduresProcedureIDDescription() As String
        Get
            Return ResourceManager.GetString("avwc1EmployeeProceduresProcedureIDDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The avwcEmployeeProcedures family of seven keys starts here. It comes before avwChargeType
    ''' because, after avwc, e precedes h when case is ignored.
    ''' </summary>
    Friend Shared ReadOnly Property avwcEmployeeProceduresDescription() As String
        Get
            Return ResourceManager.GetString("avwcEmployeeProceduresDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwcEmployeeProceduresEmployeeProcedureExpireDateDescription() As String
        Get
            Return ResourceManager.GetString("avwcEmployeeProceduresEmployeeProcedureExpireDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwcEmployeeProceduresEmployeeProcedureIDDescription() As String
        Get
            Return ResourceManager.GetString("avwcEmployeeProceduresEmployeeProcedureIDDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' intContactIDParameter and intProcedureIDParameter are two separate entries that differ after
    ''' int: c precedes p.
    ''' </summary>
    Friend Shared ReadOnly Property avwcEmployeeProceduresintContactIDParameter() As String
        Get
            Return ResourceManager.GetString("avwcEmployeeProceduresintContactIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwcEmployeeProceduresintProcedureIDParameter() As String
        Get
            Return ResourceManager.GetString("avwcEmployeeProceduresintProcedureIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwcEmployeeProceduresName() As String
        Get
            Return ResourceManager.GetString("avwcEmployeeProceduresName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwcEmployeeProceduresProcedureDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwcEmployeeProceduresProcedureDescriptionDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Start of the avwChargeType family, nine keys through avwChargeTypestrDescriptionParameter.
    ''' </summary>
    Friend Shared ReadOnly Property avwChargeTypeChargeTypeCategoryDescription() As String
        Get
            Return ResourceManager.GetString("avwChargeTypeChargeTypeCategoryDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwChargeTypeChargeTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwChargeTypeChargeTypeDescriptionDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' HyRate and Rate are distinct keys, and avwHydroSummaryChargeTypeHyRateDescription further
    ''' down is a third independent entry. The lookup never relates them to one another.
    ''' </summary>
    Friend Shared ReadOnly Property avwChargeTypeChargeTypeHyRateDescription() As String
        Get
            Return ResourceManager.GetString("avwChargeTypeChargeTypeHyRateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwChargeTypeChargeTypeIDDescription() As String
        Get
            Return ResourceManager.GetString("avwChargeTypeChargeTypeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwChargeTypeChargeTypeRateDescription() As String
        Get
            Return ResourceManager.GetString("avwChargeTypeChargeTypeRateDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The family-level Description comes after every ChargeTypeX key because c precedes d. The two
    ''' str Parameter keys come last because s follows n in Name.
    ''' </summary>
    Friend Shared ReadOnly Property avwChargeTypeDescription() As String
        Get
            Return ResourceManager.GetString("avwChargeTypeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwChargeTypeName() As String
        Get
            Return ResourceManager.GetString("avwChargeTypeName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwChargeTypestrCategoryParameter() As String
        Get
            Return ResourceManager.GetString("avwChargeTypestrCategoryParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwChargeTypestrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("avwChargeTypestrDescriptionParameter", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Start of the avwClientSupply family, sixteen keys through
    ''' avwClientSupplystrPartNumberParameter. It follows avwChargeType because h precedes l.
    ''' </summary>
    Friend Shared ReadOnly Property avwClientSupplyClientSupplyDateDescription() As String
        Get
            Return ResourceManager.GetString("avwClientSupplyClientSupplyDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwClientSupplyClientSupplyDeliveryDocketDescription() As String
        Get
            Return ResourceManager.GetString("avwClientSupplyClientSupplyDeliveryDocketDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwClientSupplyClientSupplyHeatNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwClientSupplyClientSupplyHeatNumberDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwClientSupplyClientSupplyIDDescription() As String
        Get
            Return ResourceManager.GetString("avwClientSupplyClientSupplyIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwClientSupplyClientSupplyInvoiceNoDescription() As String
        Get
            Return ResourceManager.GetString("avwClientSupplyClientSupplyInvoiceNoDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwClientSupplyClientSupplyIsReturnDescription() As String
        Get
            Return ResourceManager.GetString("avwClientSupplyClientSupplyIsReturnDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwClientSupplyClientSupplyPartDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwClientSupplyClientSupplyPartDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwClientSupplyClientSupplyPartNumberDescription() As String
        Get
            Return ResourceManager.GetString("avwClientSupplyClientSupplyPartNumberDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' QuantityDescription precedes QuantityUsedDescription because, after Quantity, d precedes u.
    ''' A lookup for one never returns the other's text.
    ''' </summary>
    Friend Shared ReadOnly Property avwClientSupplyClientSupplyQuantityDescription() As String
        Get
            Return ResourceManager.GetString("avwClientSupplyClientSupplyQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwClientSupplyClientSupplyQuantityUsedDescription() As String
        Get
            Return ResourceManager.GetString("avwClientSupplyClientSupplyQuantityUsedDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwClientSupplyClientSupplySupplierDescription() As String
        Get
            Return ResourceManager.GetString("avwClientSupplyClientSupplySupplierDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwClientSupplyDescription() As String
        Get
            Return ResourceManager.GetString("avwClientSupplyDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' This key ends in intJobIDParameter, like avwHydroHoursintJobIDParameter further down, but
    ''' the two are separate entries.
    ''' </summary>
    Friend Shared ReadOnly Property avwClientSupplyintJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwClientSupplyintJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwClientSupplyName() As String
        Get
            Return ResourceManager.GetString("avwClientSupplyName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwClientSupplystrPartDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("avwClientSupplystrPartDescriptionParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwClientSupplystrPartNumberParameter() As String
        Get
            Return ResourceManager.GetString("avwClientSupplystrPartNumberParameter", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The avwConstructionCodes family of five keys precedes avwContactUser because Cons and Cont
    ''' differ at s and t.
    ''' </summary>
    Friend Shared ReadOnly Property avwConstructionCodesConstructionCodeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwConstructionCodesConstructionCodeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwConstructionCodesConstructionCodeIDDescription() As String
        Get
            Return ResourceManager.GetString("avwConstructionCodesConstructionCodeIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwConstructionCodesDescription() As String
        Get
            Return ResourceManager.GetString("avwConstructionCodesDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwConstructionCodesName() As String
        Get
            Return ResourceManager.GetString("avwConstructionCodesName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwConstructionCodesstrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("avwConstructionCodesstrDescriptionParameter", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Start of the avwContactUser family, ten keys. Contact fields run Email, Fax, FirstName, ID,
    ''' LastName, Phone1, Position in alphabetical order, so each new field belongs at its letter
    ''' position.
    ''' </summary>
    Friend Shared ReadOnly Property avwContactUserContactEmailDescription() As String
        Get
            Return ResourceManager.GetString("avwContactUserContactEmailDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwContactUserContactFaxDescription() As String
        Get
            Return ResourceManager.GetString("avwContactUserContactFaxDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwContactUserContactFirstNameDescription() As String
        Get
            Return ResourceManager.GetString("avwContactUserContactFirstNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwContactUserContactIDDescription() As String
        Get
            Return ResourceManager.GetString("avwContactUserContactIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwContactUserContactLastNameDescription() As String
        Get
            Return ResourceManager.GetString("avwContactUserContactLastNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwContactUserContactPhone1Description() As String
        Get
            Return ResourceManager.GetString("avwContactUserContactPhone1Description", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwContactUserContactPositionDescription() As String
        Get
            Return ResourceManager.GetString("avwContactUserContactPositionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwContactUserDescription() As String
        Get
            Return ResourceManager.GetString("avwContactUserDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' lngUserIDParameter sorts between Description and Name because d, l and n are compared.
    ''' </summary>
    Friend Shared ReadOnly Property avwContactUserlngUserIDParameter() As String
        Get
            Return ResourceManager.GetString("avwContactUserlngUserIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwContactUserName() As String
        Get
            Return ResourceManager.GetString("avwContactUserName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Start of the avwEmployeeProcedures family of nine keys. Unlike the two avwc families above,
    ''' it includes CompanyID and IsExpired entries. Each of the three families must be updated on
    ''' its own.
    ''' </summary>
    Friend Shared ReadOnly Property avwEmployeeProceduresCompanyIDDescription() As String
        Get
            Return ResourceManager.GetString("avwEmployeeProceduresCompanyIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwEmployeeProceduresDescription() As String
        Get
            Return ResourceManager.GetString("avwEmployeeProceduresDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwEmployeeProceduresEmployeeProcedureExpireDateDescription() As String
        Get
            Return ResourceManager.GetString("avwEmployeeProceduresEmployeeProcedureExpireDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwEmployeeProceduresEmployeeProcedureIDDescription() As String
        Get
            Return ResourceManager.GetString("avwEmployeeProceduresEmployeeProcedureIDDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' ExpireDate, ID and IsExpired follow one another because ex precedes id, which precedes is.
    ''' </summary>
    Friend Shared ReadOnly Property avwEmployeeProceduresEmployeeProcedureIsExpiredDescription() As String
        Get
            Return ResourceManager.GetString("avwEmployeeProceduresEmployeeProcedureIsExpiredDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwEmployeeProceduresintContactIDParameter() As String
        Get
            Return ResourceManager.GetString("avwEmployeeProceduresintContactIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwEmployeeProceduresName() As String
        Get
            Return ResourceManager.GetString("avwEmployeeProceduresName", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwEmployeeProceduresProcedureDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwEmployeeProceduresProcedureDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwEmployeeProceduresProcedureIDDescription() As String
        Get
            Return ResourceManager.GetString("avwEmployeeProceduresProcedureIDDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Start of the avwEquipment family of ten keys. blnIsActiveParameter leads because b precedes
    ''' d. It is a separate entry from avwEquipmentEquipmentIsActiveDescription below.
    ''' </summary>
    Friend Shared ReadOnly Property avwEquipmentblnIsActiveParameter() As String
        Get
            Return ResourceManager.GetString("avwEquipmentblnIsActiveParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwEquipmentDescription() As String
        Get
            Return ResourceManager.GetString("avwEquipmentDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwEquipmentEquipmentCodeDescription() As String
        Get
            Return ResourceManager.GetString("avwEquipmentEquipmentCodeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwEquipmentEquipmentDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwEquipmentEquipmentDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwEquipmentEquipmentIDDescription() As String
        Get
            Return ResourceManager.GetString("avwEquipmentEquipmentIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwEquipmentEquipmentIsActiveDescription() As String
        Get
            Return ResourceManager.GetString("avwEquipmentEquipmentIsActiveDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Rate follows IsActive because r follows i. Equipment has its own rate key, separate from the
    ''' ChargeType rate entries.
    ''' </summary>
    Friend Shared ReadOnly Property avwEquipmentEquipmentRateDescription() As String
        Get
            Return ResourceManager.GetString("avwEquipmentEquipmentRateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwEquipmentName() As String
        Get
            Return ResourceManager.GetString("avwEquipmentName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Both str Parameter keys come last in this family because s follows n in Name, and Code
    ''' precedes Description because c precedes d.
    ''' </summary>
    Friend Shared ReadOnly Property avwEquipmentstrCodeParameter() As String
        Get
            Return ResourceManager.GetString("avwEquipmentstrCodeParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwEquipmentstrDescriptionParameter() As String
        Get
            Return ResourceManager.GetString("avwEquipmentstrDescriptionParameter", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Start of the avwHydroHours family of nine keys. Its ChargeTypeDescription entry is
    ''' independent of the one in avwHydroSummary.
    ''' </summary>
    Friend Shared ReadOnly Property avwHydroHoursChargeTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroHoursChargeTypeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroHoursDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroHoursDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroHoursHydroHourDateDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroHoursHydroHourDateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroHoursHydroHourIDDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroHoursHydroHourIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroHoursHydroHourQuantityDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroHoursHydroHourQuantityDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroHoursHydroHourTaskDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroHoursHydroHourTaskDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' HydroName follows the four HydroHour keys because, after Hydro, h precedes n.
    ''' </summary>
    Friend Shared ReadOnly Property avwHydroHoursHydroNameDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroHoursHydroNameDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroHoursintJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwHydroHoursintJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroHoursName() As String
        Get
            Return ResourceManager.GetString("avwHydroHoursName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The avwHydroSummary keys begin here. The avwHydroSummaryGetID keys are placed among them
    ''' because, after HydroSummary, Description precedes GetID, which precedes HydroSummary: the
    ''' letters d, g and h decide the order.
    ''' </summary>
    Friend Shared ReadOnly Property avwHydroSummaryChargeTypeDescriptionDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryChargeTypeDescriptionDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroSummaryChargeTypeHyRateDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryChargeTypeHyRateDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroSummaryDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The GetID keys form their own set of six, and lookup matches whole keys, not prefixes. For
    ''' example, avwHydroSummaryGetIDHydroSummaryChargeDescription and
    ''' avwHydroSummaryHydroSummaryChargeDescription are two entries whose texts can differ.
    ''' </summary>
    Friend Shared ReadOnly Property avwHydroSummaryGetIDDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryGetIDDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroSummaryGetIDHydroSummaryChargeDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryGetIDHydroSummaryChargeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroSummaryGetIDHydroSummaryIDDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryGetIDHydroSummaryIDDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' lngJobID and lngTypeID are separate Parameter entries ordered by j and t. They precede
    ''' GetIDName because l precedes n.
    ''' </summary>
    Friend Shared ReadOnly Property avwHydroSummaryGetIDlngJobIDParameter() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryGetIDlngJobIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroSummaryGetIDlngTypeIDParameter() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryGetIDlngTypeIDParameter", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroSummaryGetIDName() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryGetIDName", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The last two keys belong to avwHydroSummary proper. Any new key goes where its
    ''' case-insensitive position falls, and if nothing reads the new property, a missing entry goes
    ''' unnoticed, because GetString then returns Nothing rather than raising an error.
    ''' </summary>
    Friend Shared ReadOnly Property avwHydroSummaryHydroSummaryChargeDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryHydroSummaryChargeDescription", resourceCulture)
        End Get
    End Property

    Friend Shared ReadOnly Property avwHydroSummaryHydroSummaryIDDescription() As String
        Get
            Return ResourceManager.GetString("avwHydroSummaryHydroSummaryIDDescription", resourceCulture)
        End Get
    End Property
End Class

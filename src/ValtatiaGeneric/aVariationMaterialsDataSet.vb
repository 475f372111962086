Imports System.Data

''' <summary>The aVariationMaterials records (Variation Materials).</summary>
Public Class aVariationMaterialsDataSet
    Inherits DataSet

    ''' <summary>
    ''' Adds the single aVariationMaterials table during construction.
    ''' </summary>
    Public Sub New()
        MyBase.New("aVariationMaterialsDataSet")
        Tables.Add(New aVariationMaterialsDataTable())
    End Sub

    Public ReadOnly Property aVariationMaterials() As aVariationMaterialsDataTable
        Get
            ' Finds the table by "aVariationMaterials"; if this string differs from the table's
            ' name, the property returns Nothing.
            Return CType(Tables("aVariationMaterials"), aVariationMaterialsDataTable)
        End Get
    End Property

    Public Class aVariationMaterialsDataTable
        Inherits TypedDataTable(Of aVariationMaterialsRow)

        Public Sub New()
            MyBase.New("aVariationMaterials")
            ' VariationMaterialSupplierID and JobID are Long; the adapter filters only on JobID.
            ' Quantity is Integer, while Amount, CostEx and CostInc are Decimal. Column names are
            ' exact strings, so VaiationMaterialAmount must be written as it stands here.
            AutoNumber("VariationMaterialID")
            AddColumn("VariationMaterialPO", GetType(String), 250)
            AddColumn("VariationMaterialDate", GetType(Date))
            AddColumn("VariationMaterialDD", GetType(String), 250)
            AddColumn("VariationMaterialSupplierID", GetType(Long))
            AddColumn("VariationMaterialPart", GetType(String), 250)
            AddColumn("VariationMaterialHeatNo", GetType(String), 250)
            AddColumn("VariationMaterialHeatCert", GetType(String), 250)
            AddColumn("VariationMaterialQuantity", GetType(Integer))
            AddColumn("VaiationMaterialAmount", GetType(Decimal))
            AddColumn("VariationMaterialCostEx", GetType(Decimal))
            AddColumn("VariationMaterialCostInc", GetType(Decimal))
            AddColumn("JobID", GetType(Long))
        End Sub
    End Class

    Public Class aVariationMaterialsRow
        Inherits DataRow

        ''' <summary>
        ''' Rows are created by the table through the DataRowBuilder that DataTable supplies.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

Imports System.Data

''' <summary>
''' The rows of the avwVariationMaterials data provider: the variation materials of a job with their
''' supplier.
''' </summary>
Public Class avwVariationMaterialsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwVariationMaterialsDataSet")
        Tables.Add(New avwVariationMaterialsDataTable())
    End Sub

    Public ReadOnly Property avwVariationMaterials() As avwVariationMaterialsDataTable
        Get
            ' The name must match the one the table gives its base, or this is Nothing.
            Return CType(Tables("avwVariationMaterials"), avwVariationMaterialsDataTable)
        End Get
    End Property

    Public Class avwVariationMaterialsDataTable
        Inherits TypedDataTable(Of avwVariationMaterialsRow)

        ''' <summary>
        ''' Thirteen columns. The material is identified by PO, part, heat number and heat
        ''' certificate, and CompanyName carries the supplier. The quantity is Integer. The three
        ''' money columns (amount, cost ex and cost inc) are Decimal, so sums over them stay exact.
        ''' </summary>
        Public Sub New()
            MyBase.New("avwVariationMaterials")
            AddColumn("VariationMaterialID", GetType(Long))
            AddColumn("VariationMaterialPO", GetType(String))
            ' DateTime, so a null date arrives as DBNull.
            AddColumn("VariationMaterialDate", GetType(DateTime))
            AddColumn("CompanyName", GetType(String))
            AddColumn("VariationMaterialDD", GetType(String))
            AddColumn("VariationMaterialPart", GetType(String))
            AddColumn("VariationMaterialHeatNo", GetType(String))
            AddColumn("VariationMaterialHeatCert", GetType(String))
            AddColumn("VariationMaterialQuantity", GetType(Integer))
            AddColumn("VaiationMaterialAmount", GetType(Decimal))
            AddColumn("VariationMaterialCostEx", GetType(Decimal))
            AddColumn("VariationMaterialCostInc", GetType(Decimal))
            ' JobID is the provider's only filter and is held last, so each row carries the job it
            ' was selected by.
            AddColumn("JobID", GetType(Long))
        End Sub
    End Class

    Public Class avwVariationMaterialsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend, so only the table creates rows.
            MyBase.New(builder)
        End Sub
    End Class

End Class

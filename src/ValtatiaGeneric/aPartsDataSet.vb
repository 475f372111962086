Imports System.Data

''' <summary>The aParts records (Parts).</summary>
Public Class aPartsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aPartsDataSet")
        ' Adds the one aParts table the property below casts.
        Tables.Add(New aPartsDataTable())
    End Sub

    Public ReadOnly Property aParts() As aPartsDataTable
        Get
            Return CType(Tables("aParts"), aPartsDataTable)
        End Get
    End Property

    Public Class aPartsDataTable
        Inherits TypedDataTable(Of aPartsRow)

        Public Sub New()
            MyBase.New("aParts")
            ' PartID is the numbered key; aOrderParts and aQuoteMaterials filter on columns of the
            ' same name.
            AutoNumber("PartID")
            AddColumn("PartNumber", GetType(String), 250)
            AddColumn("PartName", GetType(String), 250)
            AddColumn("PartDescription", GetType(String), 250)
            AddColumn("PartIsActive", GetType(Boolean))
            ' Last purchase price and date are separate columns; nothing here updates them
            ' together or from aOrderParts.
            AddColumn("PartLastPurchasePrice", GetType(Decimal))
            AddColumn("PartLastPurchaseDate", GetType(Date))
            AddColumn("PartMYOBNumber", GetType(String), 250)
            ' Quantity on hand is Integer, as are the order quantities in aOrderParts.
            AddColumn("PartQuantityOnHand", GetType(Integer))
            ' The main and five sub-category columns are free text up to 250, apart from the
            ' numeric PartCategoryID key further down; nothing here keeps them in agreement.
            AddColumn("PartMainCategory", GetType(String), 250)
            AddColumn("PartSubCategory1", GetType(String), 250)
            AddColumn("PartSubCategory2", GetType(String), 250)
            AddColumn("PartSubCategory3", GetType(String), 250)
            AddColumn("PartSubCategory4", GetType(String), 250)
            AddColumn("PartSubCategory5", GetType(String), 250)
            AddColumn("PartBatchNumberRequired", GetType(Boolean))
            AddColumn("PartHeatCertRequired", GetType(Boolean))
            ' PartSupplierCardRecordID is Integer, unlike the Long key columns in these tables.
            AddColumn("PartSupplierCardRecordID", GetType(Integer))
            AddColumn("PartCategoryID", GetType(Long))
            AddColumn("MeasureUnitID", GetType(Long))
        End Sub
    End Class

    Public Class aPartsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

Imports System.Data

''' <summary>
''' The rows of the avwInventory data provider: inventory of the parts, by part, part category and
''' part number.
''' </summary>
Public Class avwInventoryDataSet
    Inherits DataSet

    ''' <summary>
    ''' Builds an empty set that holds one typed table; columns are defined by the table, not here.
    ''' </summary>
    Public Sub New()
        MyBase.New("avwInventoryDataSet")
        Tables.Add(New avwInventoryDataTable())
    End Sub

    Public ReadOnly Property avwInventory() As avwInventoryDataTable
        Get
            ' The key must equal the name the table gives its base constructor;
            ' DataTableCollection returns Nothing for an unknown name, so if the two differ this
            ' property returns Nothing rather than throwing.
            Return CType(Tables("avwInventory"), avwInventoryDataTable)
        End Get
    End Property

    Public Class avwInventoryDataTable
        Inherits TypedDataTable(Of avwInventoryRow)

        Public Sub New()
            MyBase.New("avwInventory")
            ' IDs are Long, and part number, heat number and batch number are String.
            AddColumn("InventoryID", GetType(Long))
            AddColumn("PartNumber", GetType(String))
            AddColumn("PartCategoryID", GetType(Long))
            ' The on-hand quantity and both levels are Decimal, so fractional quantities such as
            ' 2.5 fit.
            AddColumn("InventoryQuantityOnHand", GetType(Decimal))
            AddColumn("InventoryMinimumLevel", GetType(Decimal))
            AddColumn("InventoryMaximumLevel", GetType(Decimal))
            AddColumn("PartID", GetType(Long))
            AddColumn("InventoryHeatNo", GetType(String))
            AddColumn("InventoryBatchNo", GetType(String))
        End Sub
    End Class

    Public Class avwInventoryRow
        Inherits DataRow

        ''' <summary>
        ''' Friend keeps code outside the assembly from building rows; a DataRowBuilder only comes
        ''' from the DataTable when it creates a row.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

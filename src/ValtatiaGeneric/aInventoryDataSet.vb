Imports System.Data

''' <summary>The aInventory records (Inventory).</summary>
Public Class aInventoryDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aInventoryDataSet")
        ' Adds the table that the aInventory property finds by name.
        Tables.Add(New aInventoryDataTable())
    End Sub

    Public ReadOnly Property aInventory() As aInventoryDataTable
        Get
            ' Depends on "aInventory" equalling the table's constructor argument.
            Return CType(Tables("aInventory"), aInventoryDataTable)
        End Get
    End Property

    Public Class aInventoryDataTable
        Inherits TypedDataTable(Of aInventoryRow)

        Public Sub New()
            MyBase.New("aInventory")
            AutoNumber("InventoryID")
            ' PartID and LocationID are the Long columns the adapter filters on.
            AddColumn("PartID", GetType(Long))
            ' The quantity and level columns are Decimal, so fractional amounts such as 2.5 can be
            ' stored.
            AddColumn("InventoryQuantityOnHand", GetType(Decimal))
            AddColumn("InventoryOnOrder", GetType(Decimal))
            ' A Boolean, unlike the neighbouring Decimal amounts.
            AddColumn("InventoryAssigned", GetType(Boolean))
            ' The minimum and maximum levels are stored values only. This definition does not
            ' check them against InventoryQuantityOnHand.
            AddColumn("InventoryMinimumLevel", GetType(Decimal))
            AddColumn("InventoryMaximumLevel", GetType(Decimal))
            AddColumn("LocationID", GetType(Long))
            ' The three String columns each pass 250 as a third argument.
            AddColumn("InventoryHeatNo", GetType(String), 250)
            AddColumn("InventoryHeatCert", GetType(String), 250)
            AddColumn("InventoryBatchNo", GetType(String), 250)
        End Sub
    End Class

    Public Class aInventoryRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so rows can be built only inside this assembly, from the table's DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

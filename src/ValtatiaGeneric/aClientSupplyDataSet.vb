Imports System.Data

''' <summary>The aClientSupply records (Client Supply).</summary>
Public Class aClientSupplyDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aClientSupplyDataSet")
        ' Adds the only table of this DataSet, which the aClientSupply property later finds by
        ' name.
        Tables.Add(New aClientSupplyDataTable())
    End Sub

    Public ReadOnly Property aClientSupply() As aClientSupplyDataTable
        Get
            ' Depends on the literal "aClientSupply" matching the name the table passes to its
            ' base constructor and the name the adapter uses.
            Return CType(Tables("aClientSupply"), aClientSupplyDataTable)
        End Get
    End Property

    Public Class aClientSupplyDataTable
        Inherits TypedDataTable(Of aClientSupplyRow)

        Public Sub New()
            MyBase.New("aClientSupply")
            ' The key is declared through AutoNumber. Every other column goes through AddColumn.
            AutoNumber("ClientSupplyID")
            ' Each String column here passes 250 as a third argument. The Date, Integer, Boolean
            ' and Long columns pass none.
            AddColumn("ClientSupplySupplier", GetType(String), 250)
            AddColumn("ClientSupplyDate", GetType(Date))
            AddColumn("ClientSupplyDeliveryDocket", GetType(String), 250)
            AddColumn("ClientSupplyInvoiceNo", GetType(String), 250)
            AddColumn("ClientSupplyPartNumber", GetType(String), 250)
            AddColumn("ClientSupplyPartDescription", GetType(String), 250)
            AddColumn("ClientSupplyHeatNumber", GetType(String), 250)
            AddColumn("ClientSupplyQuantity", GetType(Integer))
            ' Stored as an Integer beside ClientSupplyQuantity. This definition does not derive
            ' one from the other or limit one by the other.
            AddColumn("ClientSupplyQuantityUsed", GetType(Integer))
            AddColumn("ClientSupplyIsReturn", GetType(Boolean))
            ' A Date kept apart from the ClientSupplyIsReturn flag above it, so code that writes a
            ' row sets each one itself.
            AddColumn("ClientSupplyReturnDate", GetType(Date))
            ' A Long that aClientSupplyDataAdapter filters and counts on through its JobID
            ' methods.
            AddColumn("JobID", GetType(Long))
        End Sub
    End Class

    Public Class aClientSupplyRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so rows can be built only inside this assembly, from the DataRowBuilder that the
        ''' table supplies.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

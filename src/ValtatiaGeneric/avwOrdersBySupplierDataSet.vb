Imports System.Data

''' <summary>
''' The rows of the avwOrdersBySupplier data provider: the orders of a supplier, complete or all.
''' </summary>
Public Class avwOrdersBySupplierDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwOrdersBySupplierDataSet")
        ' Adds the single table reached through the avwOrdersBySupplier property.
        Tables.Add(New avwOrdersBySupplierDataTable())
    End Sub

    Public ReadOnly Property avwOrdersBySupplier() As avwOrdersBySupplierDataTable
        Get
            ' Returns Nothing if this key and the table's name differ.
            Return CType(Tables("avwOrdersBySupplier"), avwOrdersBySupplierDataTable)
        End Get
    End Property

    Public Class avwOrdersBySupplierDataTable
        Inherits TypedDataTable(Of avwOrdersBySupplierRow)

        Public Sub New()
            MyBase.New("avwOrdersBySupplier")
            ' OrderID is Long, description and number are String, and OrderDate is a DateTime.
            AddColumn("OrderID", GetType(Long))
            AddColumn("OrderDescription", GetType(String))
            AddColumn("OrderNumber", GetType(String))
            AddColumn("OrderDate", GetType(DateTime))
            ' Both filter columns are in the table: OrderSupplierID as Long and OrderComplete as
            ' Boolean.
            AddColumn("OrderSupplierID", GetType(Long))
            AddColumn("OrderComplete", GetType(Boolean))
        End Sub
    End Class

    Public Class avwOrdersBySupplierRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so only the table's row creation supplies the builder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

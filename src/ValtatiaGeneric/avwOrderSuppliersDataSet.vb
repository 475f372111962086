Imports System.Data

''' <summary>The rows of the avwOrderSuppliers data provider: the suppliers of an order.</summary>
Public Class avwOrderSuppliersDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwOrderSuppliersDataSet")
        ' Adds the single table reached through the avwOrderSuppliers property.
        Tables.Add(New avwOrderSuppliersDataTable())
    End Sub

    Public ReadOnly Property avwOrderSuppliers() As avwOrderSuppliersDataTable
        Get
            ' Returns Nothing if this key and the table's name differ.
            Return CType(Tables("avwOrderSuppliers"), avwOrderSuppliersDataTable)
        End Get
    End Property

    Public Class avwOrderSuppliersDataTable
        Inherits TypedDataTable(Of avwOrderSuppliersRow)

        Public Sub New()
            MyBase.New("avwOrderSuppliers")
            ' Three Long columns: the link row ID and the two columns that the provider filters
            ' on.
            AddColumn("OrderSuppliersID", GetType(Long))
            AddColumn("OrderSuppliersSupplierID", GetType(Long))
            AddColumn("OrderID", GetType(Long))
        End Sub
    End Class

    Public Class avwOrderSuppliersRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so only the table's row creation supplies the builder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

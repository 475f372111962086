Imports System.Data

''' <summary>
''' The rows of the avwOrderParts data provider: the parts of an order with the quantities ordered,
''' received and on back order.
''' </summary>
Public Class avwOrderPartsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwOrderPartsDataSet")
        ' Adds the single table reached through the avwOrderParts property.
        Tables.Add(New avwOrderPartsDataTable())
    End Sub

    Public ReadOnly Property avwOrderParts() As avwOrderPartsDataTable
        Get
            ' Returns Nothing if this key and the table's name differ.
            Return CType(Tables("avwOrderParts"), avwOrderPartsDataTable)
        End Get
    End Property

    Public Class avwOrderPartsDataTable
        Inherits TypedDataTable(Of avwOrderPartsRow)

        Public Sub New()
            MyBase.New("avwOrderParts")
            ' OrderPartID identifies the row; OrderID and PartID, the provider's filters, are both
            ' columns here.
            AddColumn("OrderPartID", GetType(Long))
            AddColumn("PartNumber", GetType(String))
            ' The ordered quantity is Integer, unlike the Decimal quantities of the inventory set,
            ' so only whole units fit.
            AddColumn("OrderPartQuantity", GetType(Integer))
            AddColumn("OrderID", GetType(Long))
            AddColumn("PartID", GetType(Long))
            AddColumn("PartDescription", GetType(String))
            ' The received and back-order quantities are Integer too.
            AddColumn("OrderPartReceiveQuantity", GetType(Integer))
            AddColumn("OrderPartBackOrderQuantity", GetType(Integer))
        End Sub
    End Class

    Public Class avwOrderPartsRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so only the table's row creation supplies the builder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

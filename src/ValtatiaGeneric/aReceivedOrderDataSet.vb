Imports System.Data

''' <summary>The aReceivedOrder records (Received Order).</summary>
Public Class aReceivedOrderDataSet
    Inherits DataSet

    ''' <summary>
    ''' Adds the one aReceivedOrder table when the DataSet is built.
    ''' </summary>
    Public Sub New()
        MyBase.New("aReceivedOrderDataSet")
        Tables.Add(New aReceivedOrderDataTable())
    End Sub

    Public ReadOnly Property aReceivedOrder() As aReceivedOrderDataTable
        Get
            ' Must use the same string as the table constructor; a different string would make
            ' this return Nothing.
            Return CType(Tables("aReceivedOrder"), aReceivedOrderDataTable)
        End Get
    End Property

    Public Class aReceivedOrderDataTable
        Inherits TypedDataTable(Of aReceivedOrderRow)

        Public Sub New()
            MyBase.New("aReceivedOrder")
            ' OrderID is the Long column the adapter filters on. Column names are matched as exact
            ' strings, so ReceiveOrderDate has to be written just as it stands. Quantity and
            ' BackOrder are Integer, and the two dates are Date.
            AutoNumber("ReceivedOrderID")
            AddColumn("OrderID", GetType(Long))
            AddColumn("ReceivedOrderQuantity", GetType(Integer))
            AddColumn("ReceiveOrderDate", GetType(Date))
            AddColumn("ReceivedOrderBackOrder", GetType(Integer))
            AddColumn("ReceivedOrderETADate", GetType(Date))
        End Sub
    End Class

    ''' <summary>
    ''' Rows can only be created through the table, because the constructor is Friend and needs a
    ''' DataRowBuilder.
    ''' </summary>
    Public Class aReceivedOrderRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

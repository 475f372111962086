Imports System.Data

''' <summary>The aOrders records (Orders).</summary>
Public Class aOrdersDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aOrdersDataSet")
        Tables.Add(New aOrdersDataTable())
    End Sub

    Public ReadOnly Property aOrders() As aOrdersDataTable
        Get
            ' Returns Nothing if no table named "aOrders" exists.
            Return CType(Tables("aOrders"), aOrdersDataTable)
        End Get
    End Property

    Public Class aOrdersDataTable
        Inherits TypedDataTable(Of aOrdersRow)

        Public Sub New()
            MyBase.New("aOrders")
            ' OrderID is the numbered key that aOrderJobs, aOrderParts and aOrderSuppliers each
            ' carry as a Long OrderID column.
            AutoNumber("OrderID")
            AddColumn("OrderDescription", GetType(String), 250)
            AddColumn("OrderNumber", GetType(String), 250)
            AddColumn("OrderDate", GetType(Date))
            ' OrderSupplierID is a single supplier key on the order row, separate from the
            ' aOrderSuppliers rows, and nothing here keeps the two in step.
            AddColumn("OrderSupplierID", GetType(Long))
            AddColumn("OrderComplete", GetType(Boolean))
        End Sub
    End Class

    Public Class aOrdersRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

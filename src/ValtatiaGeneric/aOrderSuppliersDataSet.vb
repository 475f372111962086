Imports System.Data

''' <summary>The aOrderSuppliers records (Order Suppliers).</summary>
Public Class aOrderSuppliersDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aOrderSuppliersDataSet")
        ' Adds one table named aOrderSuppliers, the name the property and the adapter use.
        Tables.Add(New aOrderSuppliersDataTable())
    End Sub

    Public ReadOnly Property aOrderSuppliers() As aOrderSuppliersDataTable
        Get
            Return CType(Tables("aOrderSuppliers"), aOrderSuppliersDataTable)
        End Get
    End Property

    Public Class aOrderSuppliersDataTable
        Inherits TypedDataTable(Of aOrderSuppliersRow)

        Public Sub New()
            MyBase.New("aOrderSuppliers")
            ' OrderSuppliersID is numbered; OrderID is the column aOrderSuppliersDataAdapter
            ' filters on.
            AutoNumber("OrderSuppliersID")
            AddColumn("OrderID", GetType(Long))
            AddColumn("OrderSuppliersSupplierID", GetType(Long))
            ' OrderSuppliersPrimary is a per-row Boolean, so nothing in the table keeps one order
            ' to a single primary supplier.
            AddColumn("OrderSuppliersPrimary", GetType(Boolean))
            AddColumn("OrderSuppliersNote", GetType(String), 250)
            ' Each flag has its own Date column (emailed, follow-up); the table does not require a
            ' date when a flag is True or clear it when False.
            AddColumn("OrderSuppliersIsEmailed", GetType(Boolean))
            AddColumn("OrderSuppliersEmailedDate", GetType(Date))
            AddColumn("OrderSuppliersIsFollowup", GetType(Boolean))
            AddColumn("OrderSuppliersFollowupDate", GetType(Date))
        End Sub
    End Class

    Public Class aOrderSuppliersRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

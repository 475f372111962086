Imports System.Data

''' <summary>The aOrderParts records (Order Parts).</summary>
Public Class aOrderPartsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aOrderPartsDataSet")
        Tables.Add(New aOrderPartsDataTable())
    End Sub

    Public ReadOnly Property aOrderParts() As aOrderPartsDataTable
        Get
            ' Looks up by the same name the table constructor passes to its base.
            Return CType(Tables("aOrderParts"), aOrderPartsDataTable)
        End Get
    End Property

    Public Class aOrderPartsDataTable
        Inherits TypedDataTable(Of aOrderPartsRow)

        Public Sub New()
            MyBase.New("aOrderParts")
            ' OrderPartID is numbered; PartID and OrderID name the keys of aPartsDataTable and
            ' aOrdersDataTable, and the adapter filters on both.
            AutoNumber("OrderPartID")
            AddColumn("PartID", GetType(Long))
            AddColumn("OrderID", GetType(Long))
            AddColumn("OrderPartIsCommitted", GetType(Boolean))
            ' The three quantity columns are Integer while part prices elsewhere are Decimal;
            ' nothing here ties the received and back-order figures to the ordered quantity.
            AddColumn("OrderPartQuantity", GetType(Integer))
            AddColumn("OrderPartReceiveQuantity", GetType(Integer))
            AddColumn("OrderPartBackOrderQuantity", GetType(Integer))
        End Sub
    End Class

    Public Class aOrderPartsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

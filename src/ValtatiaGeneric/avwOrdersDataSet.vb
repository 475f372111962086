Imports System.Data

''' <summary>
''' The rows of the avwOrders data provider: orders by number, description and whether they are
''' complete.
''' </summary>
Public Class avwOrdersDataSet
    Inherits DataSet

    ''' <summary>
    ''' Names the set and adds its single table, so each new instance starts with an empty avwOrders
    ''' table ready for a provider to fill.
    ''' </summary>
    Public Sub New()
        MyBase.New("avwOrdersDataSet")
        Tables.Add(New avwOrdersDataTable())
    End Sub

    ''' <summary>
    ''' Looks the table up by the name given to MyBase.New in the table constructor. If the two
    ''' strings ever differ, the lookup finds nothing and this property returns Nothing.
    ''' </summary>
    Public ReadOnly Property avwOrders() As avwOrdersDataTable
        Get
            Return CType(Tables("avwOrders"), avwOrdersDataTable)
        End Get
    End Property

    Public Class avwOrdersDataTable
        Inherits TypedDataTable(Of avwOrdersRow)

        Public Sub New()
            MyBase.New("avwOrders")
            ' These six columns make up the whole row. OrderSupplierID holds only the supplier's
            ' key; no supplier text is carried.
            AddColumn("OrderID", GetType(Long))
            AddColumn("OrderNumber", GetType(String))
            AddColumn("OrderDescription", GetType(String))
            AddColumn("OrderSupplierID", GetType(Long))
            AddColumn("OrderDate", GetType(DateTime))
            AddColumn("OrderComplete", GetType(Boolean))
        End Sub
    End Class

    ''' <summary>
    ''' The row has no typed accessors, so callers read values by column name, for example
    ''' row("OrderComplete") as a Boolean.
    ''' </summary>
    Public Class avwOrdersRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

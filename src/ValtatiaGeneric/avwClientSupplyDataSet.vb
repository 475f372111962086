Imports System.Data

''' <summary>
''' The rows of the avwClientSupply data provider: the material a client supplied for a job.
''' </summary>
Public Class avwClientSupplyDataSet
    Inherits DataSet

    ''' <summary>
    ''' Creates the one table so the avwClientSupply property can return it from construction on.
    ''' </summary>
    Public Sub New()
        MyBase.New("avwClientSupplyDataSet")
        Tables.Add(New avwClientSupplyDataTable())
    End Sub

    Public ReadOnly Property avwClientSupply() As avwClientSupplyDataTable
        Get
            ' A table under any other name would make this lookup return Nothing rather than
            ' throw.
            Return CType(Tables("avwClientSupply"), avwClientSupplyDataTable)
        End Get
    End Property

    Public Class avwClientSupplyDataTable
        Inherits TypedDataTable(Of avwClientSupplyRow)

        ''' <summary>
        ''' The view's id, ClientSupplyID, is a plain Long column with no AutoNumber. JobID, the
        ''' provider's first filter term, is not among these columns.
        ''' </summary>
        Public Sub New()
            MyBase.New("avwClientSupply")
            AddColumn("ClientSupplyID", GetType(Long))
            ' DateTime here is the same type the a-prefixed tables declare with the Visual Basic
            ' keyword Date.
            AddColumn("ClientSupplyDate", GetType(DateTime))
            AddColumn("ClientSupplySupplier", GetType(String))
            AddColumn("ClientSupplyDeliveryDocket", GetType(String))
            AddColumn("ClientSupplyInvoiceNo", GetType(String))
            ' ClientSupplyQuantity and ClientSupplyQuantityUsed are both Integer columns. They sit
            ' apart, with part and heat strings between them.
            AddColumn("ClientSupplyQuantity", GetType(Integer))
            AddColumn("ClientSupplyPartNumber", GetType(String))
            AddColumn("ClientSupplyPartDescription", GetType(String))
            AddColumn("ClientSupplyHeatNumber", GetType(String))
            AddColumn("ClientSupplyQuantityUsed", GetType(Integer))
            ' ClientSupplyIsReturn is the one Boolean column of this table.
            AddColumn("ClientSupplyIsReturn", GetType(Boolean))
        End Sub
    End Class

    ''' <summary>
    ''' The row class declares no accessors, so values are read by name, e.g.
    ''' row("ClientSupplyHeatNumber").
    ''' </summary>
    Public Class avwClientSupplyRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

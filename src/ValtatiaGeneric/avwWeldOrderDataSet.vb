Imports System.Data

''' <summary>
''' The rows of the avwWeldOrder data provider: the order of the welds of a spool.
''' </summary>
Public Class avwWeldOrderDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwWeldOrderDataSet")
        Tables.Add(New avwWeldOrderDataTable())
    End Sub

    Public ReadOnly Property avwWeldOrder() As avwWeldOrderDataTable
        Get
            ' Nothing is returned if this name and the table's base name differ.
            Return CType(Tables("avwWeldOrder"), avwWeldOrderDataTable)
        End Get
    End Property

    Public Class avwWeldOrderDataTable
        Inherits TypedDataTable(Of avwWeldOrderRow)

        ''' <summary>
        ''' WeldOrder is an Integer and WeldNumber is a String, so the two order differently: as
        ''' text, "10" sorts before "9", while orders 9 and 10 sort numerically.
        ''' </summary>
        Public Sub New()
            MyBase.New("avwWeldOrder")
            AddColumn("WeldID", GetType(Long))
            AddColumn("WeldOrder", GetType(Integer))
            AddColumn("WeldNumber", GetType(String))
        End Sub
    End Class

    Public Class avwWeldOrderRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Rows are made through the table, since this is Friend.
            MyBase.New(builder)
        End Sub
    End Class

End Class

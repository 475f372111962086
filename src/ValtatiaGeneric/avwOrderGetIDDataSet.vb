Imports System.Data

''' <summary>
''' The rows of the avwOrderGetID data provider: the ID of the order with this number and
''' description.
''' </summary>
Public Class avwOrderGetIDDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwOrderGetIDDataSet")
        Tables.Add(New avwOrderGetIDDataTable())
    End Sub

    Public ReadOnly Property avwOrderGetID() As avwOrderGetIDDataTable
        Get
            Return CType(Tables("avwOrderGetID"), avwOrderGetIDDataTable)
        End Get
    End Property

    Public Class avwOrderGetIDDataTable
        Inherits TypedDataTable(Of avwOrderGetIDRow)

        Public Sub New()
            MyBase.New("avwOrderGetID")
            AddColumn("OrderID", GetType(Long))
        End Sub
    End Class

    Public Class avwOrderGetIDRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

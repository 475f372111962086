Imports System.Data

''' <summary>
''' The rows of the avwWeldID data provider: the ID of the weld of a spool with this weld number.
''' </summary>
Public Class avwWeldIDDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwWeldIDDataSet")
        Tables.Add(New avwWeldIDDataTable())
    End Sub

    Public ReadOnly Property avwWeldID() As avwWeldIDDataTable
        Get
            Return CType(Tables("avwWeldID"), avwWeldIDDataTable)
        End Get
    End Property

    Public Class avwWeldIDDataTable
        Inherits TypedDataTable(Of avwWeldIDRow)

        Public Sub New()
            MyBase.New("avwWeldID")
            AddColumn("WeldID", GetType(Long))
            AddColumn("WeldNumber", GetType(String))
        End Sub
    End Class

    Public Class avwWeldIDRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

Imports System.Data

''' <summary>
''' The rows of the avwWeldNumber data provider: the welds of a spool with this weld number, to
''' check whether the number is taken.
''' </summary>
Public Class avwWeldNumberDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwWeldNumberDataSet")
        Tables.Add(New avwWeldNumberDataTable())
    End Sub

    Public ReadOnly Property avwWeldNumber() As avwWeldNumberDataTable
        Get
            Return CType(Tables("avwWeldNumber"), avwWeldNumberDataTable)
        End Get
    End Property

    Public Class avwWeldNumberDataTable
        Inherits TypedDataTable(Of avwWeldNumberRow)

        Public Sub New()
            MyBase.New("avwWeldNumber")
            AddColumn("WeldID", GetType(Long))
            AddColumn("SpoolID", GetType(Long))
            AddColumn("WeldNumber", GetType(String))
            AddColumn("WeldOrder", GetType(Integer))
            AddColumn("WeldIsActive", GetType(Boolean))
        End Sub
    End Class

    Public Class avwWeldNumberRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

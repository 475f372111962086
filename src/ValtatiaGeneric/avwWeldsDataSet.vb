Imports System.Data

''' <summary>The rows of the avwWelds data provider: the welds of a spool, active or all.</summary>
Public Class avwWeldsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwWeldsDataSet")
        ' The data set holds this one table, added when it is built.
        Tables.Add(New avwWeldsDataTable())
    End Sub

    Public ReadOnly Property avwWelds() As avwWeldsDataTable
        Get
            ' Finds the table by the name passed in its constructor. A mismatch there makes this
            ' return Nothing rather than raise an error.
            Return CType(Tables("avwWelds"), avwWeldsDataTable)
        End Get
    End Property

    Public Class avwWeldsDataTable
        Inherits TypedDataTable(Of avwWeldsRow)

        Public Sub New()
            MyBase.New("avwWelds")
            ' A narrower column set than avwWeldsAll: the two parts, procedure, type and order,
            ' with no NDT, heat or inspection columns.
            AddColumn("WeldID", GetType(Long))
            AddColumn("WeldNumber", GetType(String))
            AddColumn("WeldDate", GetType(DateTime))
            AddColumn("WeldPart1ID", GetType(Long))
            AddColumn("WeldPart1Description", GetType(String))
            AddColumn("WeldPart2ID", GetType(Long))
            AddColumn("WeldPart2Description", GetType(String))
            AddColumn("WeldProcedureID", GetType(Long))
            AddColumn("WeldTypeID", GetType(Long))
            ' SpoolID and WeldIsActive, the provider's two filter columns, are both present, so
            ' rows can be checked against the filter used.
            AddColumn("SpoolID", GetType(Long))
            AddColumn("WeldOrder", GetType(Integer))
            AddColumn("WeldIsActive", GetType(Boolean))
        End Sub
    End Class

    Public Class avwWeldsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

Imports System.Data

''' <summary>The rows of the avwWeldType data provider: weld types by description.</summary>
Public Class avwWeldTypeDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwWeldTypeDataSet")
        ' One typed table, named avwWeldType like the view the provider reads.
        Tables.Add(New avwWeldTypeDataTable())
    End Sub

    Public ReadOnly Property avwWeldType() As avwWeldTypeDataTable
        Get
            ' Relies on the table name set in the table constructor. Renaming one without the
            ' other makes this return Nothing.
            Return CType(Tables("avwWeldType"), avwWeldTypeDataTable)
        End Get
    End Property

    Public Class avwWeldTypeDataTable
        Inherits TypedDataTable(Of avwWeldTypeRow)

        Public Sub New()
            MyBase.New("avwWeldType")
            AddColumn("WeldTypeID", GetType(Long))
            ' The description column is the one the provider matches with ILIKE.
            AddColumn("WeldTypeDescription", GetType(String))
        End Sub
    End Class

    Public Class avwWeldTypeRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

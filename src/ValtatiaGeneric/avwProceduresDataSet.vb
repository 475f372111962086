Imports System.Data

''' <summary>The rows of the avwProcedures data provider: procedures by description.</summary>
Public Class avwProceduresDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwProceduresDataSet")
        ' Adds the avwProcedures table once, at construction.
        Tables.Add(New avwProceduresDataTable())
    End Sub

    Public ReadOnly Property avwProcedures() As avwProceduresDataTable
        Get
            ' The name string here and the one in the table constructor must stay identical, or
            ' the lookup yields Nothing.
            Return CType(Tables("avwProcedures"), avwProceduresDataTable)
        End Get
    End Property

    Public Class avwProceduresDataTable
        Inherits TypedDataTable(Of avwProceduresRow)

        Public Sub New()
            MyBase.New("avwProcedures")
            ' There are two columns: the key and ProcedureDescription, the column that the
            ' provider's ILIKE criterion names.
            AddColumn("ProcedureID", GetType(Long))
            AddColumn("ProcedureDescription", GetType(String))
        End Sub
    End Class

    Public Class avwProceduresRow
        Inherits DataRow

        ''' <summary>
        ''' The Friend constructor forwards the table's DataRowBuilder, since DataRow exposes no
        ''' public constructor.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

Imports System.Data

''' <summary>The rows of the avwProcesses data provider: processes by description.</summary>
Public Class avwProcessesDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwProcessesDataSet")
        ' The set's only table is added here, so the typed property can find it immediately.
        Tables.Add(New avwProcessesDataTable())
    End Sub

    Public ReadOnly Property avwProcesses() As avwProcessesDataTable
        Get
            ' Must use the same name as the table constructor. If the two differ, the lookup
            ' returns Nothing.
            Return CType(Tables("avwProcesses"), avwProcessesDataTable)
        End Get
    End Property

    Public Class avwProcessesDataTable
        Inherits TypedDataTable(Of avwProcessesRow)

        Public Sub New()
            MyBase.New("avwProcesses")
            AddColumn("ProcessID", GetType(Long))
            ' ProcessDescription is the column the provider's ILIKE criterion refers to.
            AddColumn("ProcessDescription", GetType(String))
        End Sub
    End Class

    Public Class avwProcessesRow
        Inherits DataRow

        ''' <summary>
        ''' DataRow has no public constructor, so this one only passes along the builder supplied by
        ''' the owning table.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

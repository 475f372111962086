Imports System.Data

''' <summary>The aProcesses records (Processes).</summary>
Public Class aProcessesDataSet
    Inherits DataSet

    Public Sub New()
        ' Names the set and adds its one table; the property below assumes that table is present.
        MyBase.New("aProcessesDataSet")
        Tables.Add(New aProcessesDataTable())
    End Sub

    Public ReadOnly Property aProcesses() As aProcessesDataTable
        Get
            Return CType(Tables("aProcesses"), aProcessesDataTable)
        End Get
    End Property

    Public Class aProcessesDataTable
        Inherits TypedDataTable(Of aProcessesRow)

        Public Sub New()
            MyBase.New("aProcesses")
            ' ProcessID is numbered; as with aProcedures, ProcessIsActive is a row flag, so an
            ' inactive process is still a row.
            AutoNumber("ProcessID")
            AddColumn("ProcessDescription", GetType(String), 250)
            AddColumn("ProcessIsActive", GetType(Boolean))
        End Sub
    End Class

    Public Class aProcessesRow
        Inherits DataRow

        ''' <summary>
        ''' Builder-only constructor, as DataRow requires.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

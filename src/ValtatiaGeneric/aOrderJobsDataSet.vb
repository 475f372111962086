Imports System.Data

''' <summary>The aOrderJobs records (Order Jobs).</summary>
Public Class aOrderJobsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aOrderJobsDataSet")
        Tables.Add(New aOrderJobsDataTable())
    End Sub

    Public ReadOnly Property aOrderJobs() As aOrderJobsDataTable
        Get
            ' CType throws InvalidCastException if a table of another type is stored under
            ' "aOrderJobs", and yields Nothing if none is.
            Return CType(Tables("aOrderJobs"), aOrderJobsDataTable)
        End Get
    End Property

    Public Class aOrderJobsDataTable
        Inherits TypedDataTable(Of aOrderJobsRow)

        Public Sub New()
            MyBase.New("aOrderJobs")
            ' Each row pairs an OrderID and a JobID, named like the keys of aOrdersDataTable and
            ' aJobsDataTable; nothing in this table stops the same pair appearing twice.
            AutoNumber("OrderJobsID")
            AddColumn("OrderID", GetType(Long))
            AddColumn("JobID", GetType(Long))
            AddColumn("OrderJobsNote", GetType(String), 250)
        End Sub
    End Class

    Public Class aOrderJobsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

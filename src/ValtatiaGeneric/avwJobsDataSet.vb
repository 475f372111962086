Imports System.Data

''' <summary>
''' The rows of the avwJobs data provider: jobs with customer and status, by job number, description
''' and status.
''' </summary>
Public Class avwJobsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwJobsDataSet")
        ' Adds the single table reached through the avwJobs property.
        Tables.Add(New avwJobsDataTable())
    End Sub

    Public ReadOnly Property avwJobs() As avwJobsDataTable
        Get
            ' Returns Nothing if this key and the table's name differ.
            Return CType(Tables("avwJobs"), avwJobsDataTable)
        End Get
    End Property

    Public Class avwJobsDataTable
        Inherits TypedDataTable(Of avwJobsRow)

        Public Sub New()
            MyBase.New("avwJobs")
            ' StatusName is a column but StatusID, the provider's filter, is not, so the status of
            ' a row shows only by name.
            AddColumn("JobID", GetType(Long))
            AddColumn("JobNumber", GetType(String))
            AddColumn("JobRevision", GetType(String))
            AddColumn("JobDescription", GetType(String))
            ' JobDate is a DateTime and JobRevision is a String, not a number.
            AddColumn("JobDate", GetType(DateTime))
            AddColumn("CompanyName", GetType(String))
            AddColumn("StatusName", GetType(String))
        End Sub
    End Class

    Public Class avwJobsRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so only the table's row creation supplies the builder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

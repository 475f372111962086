Imports System.Data

''' <summary>
''' The rows of the avwOrderJobs data provider: the jobs of an order, with their customer.
''' </summary>
Public Class avwOrderJobsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwOrderJobsDataSet")
        ' Adds the single table reached through the avwOrderJobs property.
        Tables.Add(New avwOrderJobsDataTable())
    End Sub

    Public ReadOnly Property avwOrderJobs() As avwOrderJobsDataTable
        Get
            ' Returns Nothing if this key and the table's name differ.
            Return CType(Tables("avwOrderJobs"), avwOrderJobsDataTable)
        End Get
    End Property

    Public Class avwOrderJobsDataTable
        Inherits TypedDataTable(Of avwOrderJobsRow)

        Public Sub New()
            MyBase.New("avwOrderJobs")
            ' OrderJobsID identifies the link row; job number, description and company name are
            ' String.
            AddColumn("OrderJobsID", GetType(Long))
            AddColumn("JobNumber", GetType(String))
            AddColumn("JobDescription", GetType(String))
            ' JobDate is a DateTime.
            AddColumn("JobDate", GetType(DateTime))
            AddColumn("CompanyName", GetType(String))
            ' Both filter columns, JobID and OrderID, are in the table, so rows can be checked
            ' against the provider's values.
            AddColumn("JobID", GetType(Long))
            AddColumn("OrderID", GetType(Long))
        End Sub
    End Class

    Public Class avwOrderJobsRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so only the table's row creation supplies the builder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

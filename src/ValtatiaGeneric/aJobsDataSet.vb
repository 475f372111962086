Imports System.Data

''' <summary>The aJobs records (Jobs).</summary>
Public Class aJobsDataSet
    Inherits DataSet

    ''' <summary>
    ''' Names the set "aJobsDataSet" and adds exactly one table, so Tables holds only aJobs unless a
    ''' caller adds more.
    ''' </summary>
    Public Sub New()
        MyBase.New("aJobsDataSet")
        Tables.Add(New aJobsDataTable())
    End Sub

    Public ReadOnly Property aJobs() As aJobsDataTable
        Get
            ' Looks the table up by the name "aJobs" given in the aJobsDataTable constructor; if
            ' either string changes alone, the lookup finds nothing and the property returns
            ' Nothing.
            Return CType(Tables("aJobs"), aJobsDataTable)
        End Get
    End Property

    Public Class aJobsDataTable
        Inherits TypedDataTable(Of aJobsRow)

        Public Sub New()
            MyBase.New("aJobs")
            ' JobID is the numbered key; aOrderJobs and aQuotePrices each carry a Long column
            ' under the same name, and their adapters filter on it.
            AutoNumber("JobID")
            AddColumn("CompanyID", GetType(Long))
            AddColumn("ConstructionCodeID", GetType(Long))
            AddColumn("JobContactID", GetType(Long))
            AddColumn("JobDate", GetType(Date))
            AddColumn("JobDescription", GetType(String), 250)
            AddColumn("JobEmail", GetType(String), 250)
            AddColumn("JobHydroTestType", GetType(String), 250)
            AddColumn("JobNote", GetType(String), 250)
            AddColumn("JobNumber", GetType(String), 250)
            AddColumn("JobOrderNumber", GetType(String), 250)
            AddColumn("JobPhone", GetType(String), 250)
            AddColumn("JobRequestHydroTest", GetType(Boolean))
            AddColumn("JobRequestSurfaceTest", GetType(Boolean))
            AddColumn("JobRevision", GetType(String), 250)
            AddColumn("JobSurfaceTestType", GetType(String), 250)
            ' MaterialID matches the key name numbered in aMaterialsDataTable, but no relation
            ' between the two tables is declared here.
            AddColumn("MaterialID", GetType(Long))
            AddColumn("StatusID", GetType(Long))
            AddColumn("SupervisorID", GetType(Long))
        End Sub
    End Class

    Public Class aJobsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

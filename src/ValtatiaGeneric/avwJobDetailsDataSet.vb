Imports System.Data

''' <summary>The rows of the avwJobDetails data provider: A job with its customer.</summary>
Public Class avwJobDetailsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwJobDetailsDataSet")
        ' Only one table is added, so the avwJobDetails property below is the set's only typed
        ' accessor.
        Tables.Add(New avwJobDetailsDataTable())
    End Sub

    Public ReadOnly Property avwJobDetails() As avwJobDetailsDataTable
        Get
            ' Returns Nothing, not an error, if this key differs from the name given in the table
            ' constructor.
            Return CType(Tables("avwJobDetails"), avwJobDetailsDataTable)
        End Get
    End Property

    Public Class avwJobDetailsDataTable
        Inherits TypedDataTable(Of avwJobDetailsRow)

        Public Sub New()
            MyBase.New("avwJobDetails")
            ' JobID is Long and the other three columns are String; the customer appears only as
            ' CompanyName, with no customer ID column.
            AddColumn("JobID", GetType(Long))
            AddColumn("JobNumber", GetType(String))
            AddColumn("JobDescription", GetType(String))
            AddColumn("CompanyName", GetType(String))
        End Sub
    End Class

    Public Class avwJobDetailsRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so rows come only from the table's own row creation, which supplies the builder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

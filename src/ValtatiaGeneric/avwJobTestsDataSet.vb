Imports System.Data

''' <summary>
''' The rows of the avwJobTests data provider: the tests of a job with their percentage.
''' </summary>
Public Class avwJobTestsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwJobTestsDataSet")
        ' Adds the single table reached through the avwJobTests property.
        Tables.Add(New avwJobTestsDataTable())
    End Sub

    Public ReadOnly Property avwJobTests() As avwJobTestsDataTable
        Get
            ' Yields Nothing if the key and the table's name differ.
            Return CType(Tables("avwJobTests"), avwJobTestsDataTable)
        End Get
    End Property

    Public Class avwJobTestsDataTable
        Inherits TypedDataTable(Of avwJobTestsRow)

        Public Sub New()
            MyBase.New("avwJobTests")
            ' Only two columns: the row ID as Long and the percentage as Decimal; neither JobID
            ' nor TestID is a column here.
            AddColumn("JobTestID", GetType(Long))
            AddColumn("JobTestPercentage", GetType(Decimal))
        End Sub
    End Class

    Public Class avwJobTestsRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so only the table's row creation supplies the builder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

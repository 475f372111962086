Imports System.Data

''' <summary>The aJobTests records (Job Tests).</summary>
Public Class aJobTestsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aJobTestsDataSet")
        ' Adds the table that the aJobTests property finds by name.
        Tables.Add(New aJobTestsDataTable())
    End Sub

    Public ReadOnly Property aJobTests() As aJobTestsDataTable
        Get
            ' Works only while "aJobTests" equals the table's constructor argument.
            Return CType(Tables("aJobTests"), aJobTestsDataTable)
        End Get
    End Property

    Public Class aJobTestsDataTable
        Inherits TypedDataTable(Of aJobTestsRow)

        Public Sub New()
            MyBase.New("aJobTests")
            AutoNumber("JobTestID")
            ' JobID and TestID are the Long columns that aJobTestsDataAdapter filters on.
            AddColumn("JobID", GetType(Long))
            AddColumn("TestID", GetType(Long))
            ' A Decimal, so a value such as 12.5 is kept exactly. This definition sets no range
            ' for it.
            AddColumn("JobTestPercentage", GetType(Decimal))
        End Sub
    End Class

    Public Class aJobTestsRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so rows can be built only within this assembly, from the table's DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

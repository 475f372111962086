Imports System.Data

''' <summary>The rows of the avwWeldTests data provider: the tests of a weld.</summary>
Public Class avwWeldTestsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwWeldTestsDataSet")
        ' The data set holds only this one table, added when it is built.
        Tables.Add(New avwWeldTestsDataTable())
    End Sub

    Public ReadOnly Property avwWeldTests() As avwWeldTestsDataTable
        Get
            ' The lookup name must equal the name passed to the table constructor. With a
            ' different name, Tables() gives Nothing and so does this property.
            Return CType(Tables("avwWeldTests"), avwWeldTestsDataTable)
        End Get
    End Property

    Public Class avwWeldTestsDataTable
        Inherits TypedDataTable(Of avwWeldTestsRow)

        Public Sub New()
            MyBase.New("avwWeldTests")
            ' WeldID and WeldTestTestID are the provider's two filter columns. All three columns
            ' are Long.
            AddColumn("WeldTestID", GetType(Long))
            AddColumn("WeldID", GetType(Long))
            AddColumn("WeldTestTestID", GetType(Long))
        End Sub
    End Class

    Public Class avwWeldTestsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

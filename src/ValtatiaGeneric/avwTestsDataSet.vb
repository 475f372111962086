Imports System.Data

''' <summary>
''' The rows of the avwTests data provider: tests with their type, by description and type.
''' </summary>
Public Class avwTestsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwTestsDataSet")
        Tables.Add(New avwTestsDataTable())
    End Sub

    Public ReadOnly Property avwTests() As avwTestsDataTable
        Get
            ' Found by the name given in the table constructor; a different name would make this
            ' return Nothing.
            Return CType(Tables("avwTests"), avwTestsDataTable)
        End Get
    End Property

    Public Class avwTestsDataTable
        Inherits TypedDataTable(Of avwTestsRow)

        Public Sub New()
            MyBase.New("avwTests")
            ' TestDescription and TestTypeDescription are the two columns named by the provider's
            ' filters. TestWeldType is the one text column that no filter names.
            AddColumn("TestID", GetType(Long))
            AddColumn("TestDescription", GetType(String))
            AddColumn("TestWeldType", GetType(String))
            AddColumn("TestTypeDescription", GetType(String))
        End Sub
    End Class

    Public Class avwTestsRow
        Inherits DataRow

        ''' <summary>
        ''' Friend and tied to a DataRowBuilder, so rows come from the table, not from outside code.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

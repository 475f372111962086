Imports System.Data

''' <summary>The rows of the avwSpoolTests data provider: the tests of a spool.</summary>
Public Class avwSpoolTestsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwSpoolTestsDataSet")
        ' Creates the set with the avwSpoolTests table already added.
        Tables.Add(New avwSpoolTestsDataTable())
    End Sub

    Public ReadOnly Property avwSpoolTests() As avwSpoolTestsDataTable
        Get
            ' The key must match the table constructor's name, or this property returns Nothing.
            Return CType(Tables("avwSpoolTests"), avwSpoolTestsDataTable)
        End Get
    End Property

    Public Class avwSpoolTestsDataTable
        Inherits TypedDataTable(Of avwSpoolTestsRow)

        Public Sub New()
            MyBase.New("avwSpoolTests")
            ' Both filter columns, SpoolID and TestID, also come back in each row, together with
            ' the SpoolTestID key.
            AddColumn("SpoolTestID", GetType(Long))
            AddColumn("SpoolID", GetType(Long))
            AddColumn("TestID", GetType(Long))
        End Sub
    End Class

    Public Class avwSpoolTestsRow
        Inherits DataRow

        ''' <summary>
        ''' Forwards the DataRowBuilder, since a DataRow can only be built from one supplied by its
        ''' table.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

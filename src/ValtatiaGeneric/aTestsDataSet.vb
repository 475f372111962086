Imports System.Data

''' <summary>The aTests records (Tests).</summary>
Public Class aTestsDataSet
    Inherits DataSet

    ''' <summary>
    ''' Adds the one aTests table when the DataSet is constructed.
    ''' </summary>
    Public Sub New()
        MyBase.New("aTestsDataSet")
        Tables.Add(New aTestsDataTable())
    End Sub

    Public ReadOnly Property aTests() As aTestsDataTable
        Get
            ' The string "aTests" must match the table constructor; otherwise this property
            ' returns Nothing.
            Return CType(Tables("aTests"), aTestsDataTable)
        End Get
    End Property

    Public Class aTestsDataTable
        Inherits TypedDataTable(Of aTestsRow)

        Public Sub New()
            MyBase.New("aTests")
            ' TestID is the auto-number key whose values aSpoolTests stores. Description and
            ' WeldType are Strings limited to 50. TestTypeID is a Long holding aTestTypes' key,
            ' and it is the column aTestsDataAdapter filters on.
            AutoNumber("TestID")
            AddColumn("TestDescription", GetType(String), 50)
            AddColumn("TestWeldType", GetType(String), 50)
            AddColumn("TestTypeID", GetType(Long))
        End Sub
    End Class

    Public Class aTestsRow
        Inherits DataRow

        ''' <summary>
        ''' Rows are created through the table with DataRowBuilder, not with New from outside this
        ''' assembly.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

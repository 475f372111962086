Imports System.Data

''' <summary>The aTestTypes records (Test Types).</summary>
Public Class aTestTypesDataSet
    Inherits DataSet

    ''' <summary>
    ''' Builds the DataSet with its single aTestTypes table.
    ''' </summary>
    Public Sub New()
        MyBase.New("aTestTypesDataSet")
        Tables.Add(New aTestTypesDataTable())
    End Sub

    Public ReadOnly Property aTestTypes() As aTestTypesDataTable
        Get
            ' Lookup by "aTestTypes"; keep it equal to the table constructor's name and to the
            ' adapter's table name.
            Return CType(Tables("aTestTypes"), aTestTypesDataTable)
        End Get
    End Property

    Public Class aTestTypesDataTable
        Inherits TypedDataTable(Of aTestTypesRow)

        Public Sub New()
            MyBase.New("aTestTypes")
            ' A short lookup table: the TestTypeID auto-number plus one String description limited
            ' to 50. Rows of aTests refer to it through their Long TestTypeID column.
            AutoNumber("TestTypeID")
            AddColumn("TestTypeDescription", GetType(String), 50)
        End Sub
    End Class

    Public Class aTestTypesRow
        Inherits DataRow

        ''' <summary>
        ''' The Friend constructor means rows are made by the table, not with New from other
        ''' assemblies.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

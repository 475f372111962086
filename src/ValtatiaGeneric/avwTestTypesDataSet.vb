Imports System.Data

''' <summary>The rows of the avwTestTypes data provider: test types by description.</summary>
Public Class avwTestTypesDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwTestTypesDataSet")
        ' The table is added here, at construction, so the avwTestTypes property below finds it by
        ' name on any new instance.
        Tables.Add(New avwTestTypesDataTable())
    End Sub

    Public ReadOnly Property avwTestTypes() As avwTestTypesDataTable
        Get
            ' The lookup name must equal the name the table constructor passes to its base. A
            ' lookup by a name that is not in the collection yields Nothing, and the cast then
            ' returns Nothing too.
            Return CType(Tables("avwTestTypes"), avwTestTypesDataTable)
        End Get
    End Property

    Public Class avwTestTypesDataTable
        Inherits TypedDataTable(Of avwTestTypesRow)

        Public Sub New()
            MyBase.New("avwTestTypes")
            AddColumn("TestTypeID", GetType(Long))
            AddColumn("TestTypeDescription", GetType(String))
        End Sub
    End Class

    Public Class avwTestTypesRow
        Inherits DataRow

        ''' <summary>
        ''' Being Friend, this cannot be called from other assemblies, and a DataRowBuilder only
        ''' comes from a DataTable, so rows are made through the table.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

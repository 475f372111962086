Imports System.Data
Imports System.Reflection

''' <summary>
''' Base of the typed tables of the data sets: the row indexer, the row count and the column
''' declarations. A table declares its key (an auto-number with negative seed and step, so new
''' rows get temporary keys until saved, or plain key columns) and its columns in its constructor.
''' </summary>
Public MustInherit Class TypedDataTable(Of TRow As DataRow)
    Inherits DataTable

    Protected Sub New(ByVal tableName As String)
        MyBase.New(tableName)
    End Sub

    Default Public ReadOnly Property Item(ByVal index As Integer) As TRow
        Get
            Return CType(Rows(index), TRow)
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return Rows.Count
        End Get
    End Property

    ''' <summary>The key column, a Long numbered by the database.</summary>
    Protected Function AutoNumber(ByVal columnName As String) As DataColumn
        Dim column As DataColumn = AddColumn(columnName, GetType(Long))
        column.AutoIncrement = True
        column.AutoIncrementSeed = -1
        column.AutoIncrementStep = -1
        PrimaryKey = New DataColumn() {column}
        Return column
    End Function

    ''' <summary>Key columns whose values the user gives.</summary>
    Protected Sub Key(ByVal ParamArray columnNames() As String)
        Dim keys(columnNames.Length - 1) As DataColumn
        For i As Integer = 0 To columnNames.Length - 1
            keys(i) = Columns(columnNames(i))
        Next
        PrimaryKey = keys
    End Sub

    Protected Function AddColumn(ByVal columnName As String, ByVal dataType As Type, Optional ByVal maxLength As Integer = -1) As DataColumn
        Dim column As New DataColumn(columnName, dataType)
        If maxLength > 0 Then column.MaxLength = maxLength
        Columns.Add(column)
        Return column
    End Function

    Protected Overrides Function GetRowType() As Type
        Return GetType(TRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return CType(Activator.CreateInstance(GetType(TRow), BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing, New Object() {builder}, Nothing), TRow)
    End Function

End Class

Imports System.Collections.Generic
Imports System.Data
Imports System.Text
Imports Npgsql

''' <summary>
''' The SQL of the business layer, shared by every data adapter and data provider. A subclass names
''' its data set table (the database table or view of the same name) and its fill methods.
''' Conditions are (column, value) pairs; every value goes to the database as a parameter. Rows come
''' ordered by the key (or the first column).
''' </summary>
Public MustInherit Class DataAdapterBase

    Private ReadOnly m_TableName As String
    Private ReadOnly m_Table As DataTable

    ''' <param name="dataSet">A data set of the adapter's type: its table gives the columns.</param>
    Protected Sub New(ByVal dataSet As DataSet, ByVal tableName As String)
        m_TableName = tableName
        m_Table = dataSet.Tables(tableName)
    End Sub

#Region "SQL"

    Private Shared Function Quote(ByVal identifier As String) As String
        Return """" & identifier.Replace("""", """""") & """"
    End Function

    ''' <summary>
    ''' WHERE from (column, value) pairs. A column may carry its operator ("Name LIKE", "Date >=");
    ''' the default is "=". A pair whose value is Nothing is left out (see Given).
    ''' </summary>
    Private Function WhereClause(ByVal command As NpgsqlCommand, ByVal conditions() As Object) As String
        Dim sql As New StringBuilder()
        For i As Integer = 0 To conditions.Length - 2 Step 2
            If conditions(i + 1) Is Nothing Then Continue For
            Dim parts() As String = CStr(conditions(i)).Split(New Char() {" "c}, 2)
            Dim op As String = If(parts.Length > 1, parts(1), "=")
            sql.Append(If(sql.Length = 0, " WHERE ", " AND "))
            sql.Append(Quote(parts(0))).Append(" ").Append(op).Append(" ")
            sql.Append(AddParameter(command, parts(0), conditions(i + 1)))
        Next
        Return sql.ToString()
    End Function

    Private Function OrderClause() As String
        Dim keys() As DataColumn = m_Table.PrimaryKey
        If keys.Length = 0 Then keys = New DataColumn() {m_Table.Columns(0)}
        Dim names As New List(Of String)
        For Each column As DataColumn In keys
            names.Add(Quote(column.ColumnName))
        Next
        Return " ORDER BY " & String.Join(", ", names.ToArray())
    End Function

    ''' <summary>Adds the value as a parameter, converted to the type of the data set column.</summary>
    Private Function AddParameter(ByVal command As NpgsqlCommand, ByVal columnName As String, ByVal value As Object) As String
        Dim name As String = "@p" & command.Parameters.Count.ToString()
        If value Is Nothing OrElse IsDBNull(value) Then
            value = DBNull.Value
        ElseIf m_Table.Columns.Contains(columnName) Then
            Dim dataType As Type = m_Table.Columns(columnName).DataType
            If Not dataType.IsInstanceOfType(value) Then value = Convert.ChangeType(value, dataType)
        End If
        command.Parameters.AddWithValue(name, value)
        Return name
    End Function

#End Region

#Region "Reading"

    ''' <summary>
    ''' Fills the data set's table with the rows meeting the conditions, ordered by the key,
    ''' maxRows of them from startRow on (maxRows &lt; 0: all).
    ''' </summary>
    Protected Sub FillRows(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer, ByVal ParamArray conditions() As Object)
        Dim columns As New List(Of String)
        For Each column As DataColumn In m_Table.Columns
            columns.Add(Quote(column.ColumnName))
        Next
        Using connection As NpgsqlConnection = Database.OpenConnection(), command As NpgsqlCommand = connection.CreateCommand()
            Dim sql As String = "SELECT " & String.Join(", ", columns.ToArray()) & " FROM " & Quote(m_TableName) & WhereClause(command, conditions) & OrderClause()
            If maxRows >= 0 Then sql &= " LIMIT " & AddParameter(command, "", maxRows)
            If startRow > 0 Then sql &= " OFFSET " & AddParameter(command, "", startRow)
            command.CommandText = sql
            Using adapter As New NpgsqlDataAdapter(command)
                adapter.Fill(dataSet.Tables(m_TableName))
            End Using
        End Using
    End Sub

    ''' <summary>The number of rows meeting the conditions.</summary>
    Protected Function CountRows(ByVal ParamArray conditions() As Object) As Integer
        Using connection As NpgsqlConnection = Database.OpenConnection(), command As NpgsqlCommand = connection.CreateCommand()
            command.CommandText = "SELECT COUNT(*) FROM " & Quote(m_TableName) & WhereClause(command, conditions)
            Return Convert.ToInt32(command.ExecuteScalar())
        End Using
    End Function

    ''' <summary>
    ''' A data provider's parameter as a condition value: Nothing (no condition) when it is empty,
    ''' that is "", 0 or False.
    ''' </summary>
    Protected Shared Function Given(ByVal value As Object) As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
        If TypeOf value Is String AndAlso CStr(value).Length = 0 Then Return Nothing
        If TypeOf value Is Boolean AndAlso Not CBool(value) Then Return Nothing
        If IsNumeric(value) AndAlso Not TypeOf value Is String AndAlso Convert.ToDecimal(value) = 0 Then Return Nothing
        Return value
    End Function

#End Region

#Region "Writing"

    ''' <summary>
    ''' Writes the inserts, updates and deletes of the data set's table in one transaction; an
    ''' auto-number key is given by the database and read back into the row. Database errors
    ''' surface as Npgsql's exceptions (DbException). Returns the number of rows written.
    ''' </summary>
    Protected Function UpdateRows(ByVal dataSet As DataSet) As Integer
        Dim table As DataTable = dataSet.Tables(m_TableName)
        Dim changed As New List(Of DataRow)
        For Each row As DataRow In table.Rows
            If row.RowState <> DataRowState.Unchanged Then changed.Add(row)
        Next
        If changed.Count = 0 Then Return 0
        Using connection As NpgsqlConnection = Database.OpenConnection(), transaction As NpgsqlTransaction = connection.BeginTransaction()
            For Each row As DataRow In changed
                Using command As NpgsqlCommand = connection.CreateCommand()
                    command.Transaction = transaction
                    Select Case row.RowState
                        Case DataRowState.Added
                            InsertRow(command, row)
                        Case DataRowState.Modified
                            UpdateRow(command, row)
                        Case DataRowState.Deleted
                            command.CommandText = "DELETE FROM " & Quote(m_TableName) & KeyCondition(command, row)
                            command.ExecuteNonQuery()
                    End Select
                End Using
            Next
            transaction.Commit()
        End Using
        For Each row As DataRow In changed
            row.AcceptChanges()
        Next
        Return changed.Count
    End Function

    ''' <summary>The columns that Update writes.</summary>
    Private Function StoredColumns(ByVal table As DataTable, ByVal withAutoNumber As Boolean) As List(Of DataColumn)
        Dim stored As New List(Of DataColumn)
        For Each column As DataColumn In table.Columns
            If column.AutoIncrement AndAlso Not withAutoNumber Then Continue For
            stored.Add(column)
        Next
        Return stored
    End Function

    Private Sub InsertRow(ByVal command As NpgsqlCommand, ByVal row As DataRow)
        Dim names As New List(Of String), values As New List(Of String)
        For Each column As DataColumn In StoredColumns(row.Table, False)
            names.Add(Quote(column.ColumnName))
            values.Add(AddParameter(command, column.ColumnName, row(column)))
        Next
        Dim autoNumber As DataColumn = Nothing
        For Each column As DataColumn In row.Table.PrimaryKey
            If column.AutoIncrement Then autoNumber = column
        Next
        Dim sql As String = "INSERT INTO " & Quote(m_TableName)
        sql &= If(names.Count = 0, " DEFAULT VALUES", " (" & String.Join(", ", names.ToArray()) & ") VALUES (" & String.Join(", ", values.ToArray()) & ")")
        If autoNumber Is Nothing Then
            command.CommandText = sql
            command.ExecuteNonQuery()
        Else
            command.CommandText = sql & " RETURNING " & Quote(autoNumber.ColumnName)
            row(autoNumber) = command.ExecuteScalar()
        End If
    End Sub

    Private Sub UpdateRow(ByVal command As NpgsqlCommand, ByVal row As DataRow)
        Dim assignments As New List(Of String)
        For Each column As DataColumn In StoredColumns(row.Table, False)
            If Array.IndexOf(row.Table.PrimaryKey, column) >= 0 AndAlso Object.Equals(row(column, DataRowVersion.Original), row(column)) Then Continue For
            assignments.Add(Quote(column.ColumnName) & " = " & AddParameter(command, column.ColumnName, row(column)))
        Next
        If assignments.Count = 0 Then Return
        command.CommandText = "UPDATE " & Quote(m_TableName) & " SET " & String.Join(", ", assignments.ToArray()) & KeyCondition(command, row)
        command.ExecuteNonQuery()
    End Sub

    ''' <summary>WHERE on the row's original key values (all its stored columns when the table has no key).</summary>
    Private Function KeyCondition(ByVal command As NpgsqlCommand, ByVal row As DataRow) As String
        Dim keys As IList(Of DataColumn) = row.Table.PrimaryKey
        If keys.Count = 0 Then keys = StoredColumns(row.Table, True)
        Dim conditions As New List(Of String)
        For Each column As DataColumn In keys
            conditions.Add(Quote(column.ColumnName) & " = " & AddParameter(command, column.ColumnName, row(column, DataRowVersion.Original)))
        Next
        Return " WHERE " & String.Join(" AND ", conditions.ToArray())
    End Function

#End Region

End Class

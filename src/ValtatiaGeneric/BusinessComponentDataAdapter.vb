Imports System.Data

''' <summary>
''' Base of the data adapters of the business components: the fills of the whole table, of a
''' page of it and of one record by its key, the record count and the Update that writes the
''' table's changes. The adapter of a component adds its FillBy methods.
''' </summary>
Public MustInherit Class BusinessComponentDataAdapter
    Inherits DataAdapterBase

    Private ReadOnly m_KeyName As String

    Protected Sub New(ByVal dataSet As DataSet, ByVal tableName As String)
        MyBase.New(dataSet, tableName)
        m_KeyName = dataSet.Tables(tableName).PrimaryKey(0).ColumnName
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet)
        FillRows(dataSet, 0, -1)
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal key As Object)
        FillRows(dataSet, 0, -1, m_KeyName, key)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows)
    End Sub

    Public Function GetRecordCount() As Integer
        Return CountRows()
    End Function

    Public Function Update(ByVal dataSet As DataSet) As Integer
        Return UpdateRows(dataSet)
    End Function

End Class

Imports System.Data

''' <summary>
''' Base of the data adapters of the business components: the fills of the whole table and of a
''' page of it, the record count and the Update that writes the table's changes. The adapter of a
''' component adds Fill by its key and its FillBy methods.
''' </summary>
Public MustInherit Class BusinessComponentDataAdapter
    Inherits DataAdapterBase

    Protected Sub New(ByVal dataSet As DataSet, ByVal tableName As String)
        MyBase.New(dataSet, tableName)
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet)
        FillRows(dataSet, 0, -1)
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

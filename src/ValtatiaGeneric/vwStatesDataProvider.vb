Imports System.Data

''' <summary>Reads the view vwStates: states by name.</summary>
Public Class vwStatesDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' One filter on StateName with ILIKE, the PostgreSQL case-insensitive pattern match.
        MyBase.New(New vwStatesDataSet(), "vwStates", "StateName ILIKE")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strName As String)
        ' Uses row 0 and maxRows -1 rather than the caller's paging values.
        FillQuery(dataSet, 0, -1, strName)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strName As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strName)
    End Sub

    Public Function GetRecordCount(ByVal strName As String) As Integer
        Return CountQuery(strName)
    End Function

End Class

Imports System.Data

''' <summary>Reads the view vwSalute: salutations by name.</summary>
Public Class vwSaluteDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' One filter on SalutationName with ILIKE, the PostgreSQL case-insensitive pattern match.
        MyBase.New(New vwSaluteDataSet(), "vwSalute", "SalutationName ILIKE")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strSalute As String)
        ' Passes row 0 and maxRows -1 where FillPage passes its own paging values.
        FillQuery(dataSet, 0, -1, strSalute)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strSalute As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strSalute)
    End Sub

    Public Function GetRecordCount(ByVal strSalute As String) As Integer
        Return CountQuery(strSalute)
    End Function

End Class

Imports System.Data

''' <summary>Reads the view vwSuburbs: suburbs by name.</summary>
Public Class vwSuburbsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' One filter on SuburbName with ILIKE, the PostgreSQL case-insensitive pattern match.
        MyBase.New(New vwSuburbsDataSet(), "vwSuburbs", "SuburbName ILIKE")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strSuburb As String)
        ' Starts at row 0 with maxRows -1 instead of FillPage's paging values.
        FillQuery(dataSet, 0, -1, strSuburb)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strSuburb As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strSuburb)
    End Sub

    Public Function GetRecordCount(ByVal strSuburb As String) As Integer
        Return CountQuery(strSuburb)
    End Function

End Class

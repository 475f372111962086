Imports System.Data

''' <summary>
''' Reads the view vwConfigurations: configuration settings by key, value and computer.
''' </summary>
Public Class vwConfigurationsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' The filter order is key, computer, value, which differs from the column order of
        ' vwConfigurationsDataTable (key, value, computer). The methods below follow the filter
        ' order, so swapping strPC and strValue at a call would match each text against the wrong
        ' column. All three filters use ILIKE, the PostgreSQL case-insensitive pattern match.
        MyBase.New(New vwConfigurationsDataSet(), "vwConfigurations", "ConfigurationKey ILIKE", "ConfigurationPC ILIKE", "ConfigurationValue ILIKE")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strKey As String, ByVal strPC As String, ByVal strValue As String)
        ' Starts at row 0 with maxRows -1, unlike FillPage, which takes both from its caller.
        FillQuery(dataSet, 0, -1, strKey, strPC, strValue)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strKey As String, ByVal strPC As String, ByVal strValue As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strKey, strPC, strValue)
    End Sub

    Public Function GetRecordCount(ByVal strKey As String, ByVal strPC As String, ByVal strValue As String) As Integer
        Return CountQuery(strKey, strPC, strValue)
    End Function

End Class

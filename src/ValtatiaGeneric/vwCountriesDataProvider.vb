Imports System.Data

''' <summary>Reads the view vwCountries: countries by code and name.</summary>
Public Class vwCountriesDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Code and name filters both use ILIKE, the PostgreSQL case-insensitive pattern match.
        ' Fill, FillPage and GetRecordCount pass strCode before strName to match this order.
        MyBase.New(New vwCountriesDataSet(), "vwCountries", "CountryCode ILIKE", "CountryName ILIKE")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strCode As String, ByVal strName As String)
        ' Uses row 0 and maxRows -1 in place of FillPage's paging values.
        FillQuery(dataSet, 0, -1, strCode, strName)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strCode As String, ByVal strName As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strCode, strName)
    End Sub

    Public Function GetRecordCount(ByVal strCode As String, ByVal strName As String) As Integer
        Return CountQuery(strCode, strName)
    End Function

End Class

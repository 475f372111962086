Imports System.Data

''' <summary>Reads the view vwLicenses: the licence with this key and value.</summary>
Public Class vwLicensesDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Both filters name bare columns, with no ILIKE. Fill, FillPage and GetRecordCount pass
        ' the key before the value to match.
        MyBase.New(New vwLicensesDataSet(), "vwLicenses", "LicenseKey", "LicenseValue")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strKey As String, ByVal strValue As String)
        ' Passes row 0 and maxRows -1 where FillPage takes both from its caller.
        FillQuery(dataSet, 0, -1, strKey, strValue)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strKey As String, ByVal strValue As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strKey, strValue)
    End Sub

    Public Function GetRecordCount(ByVal strKey As String, ByVal strValue As String) As Integer
        Return CountQuery(strKey, strValue)
    End Function

End Class

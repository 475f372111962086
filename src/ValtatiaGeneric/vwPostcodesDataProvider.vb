Imports System.Data

''' <summary>Reads the view vwPostcodes: postcodes by number.</summary>
Public Class vwPostcodesDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' The one filter uses ILIKE, the PostgreSQL case-insensitive pattern match, on
        ' PostcodeNumber, which the data set holds as a string.
        MyBase.New(New vwPostcodesDataSet(), "vwPostcodes", "PostcodeNumber ILIKE")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strPostcodeNumber As String)
        ' Row 0 and maxRows -1, in place of FillPage's paging values.
        FillQuery(dataSet, 0, -1, strPostcodeNumber)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strPostcodeNumber As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strPostcodeNumber)
    End Sub

    Public Function GetRecordCount(ByVal strPostcodeNumber As String) As Integer
        Return CountQuery(strPostcodeNumber)
    End Function

End Class

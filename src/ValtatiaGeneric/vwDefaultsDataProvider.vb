Imports System.Data

''' <summary>Reads the view vwDefaults: the default with this key.</summary>
Public Class vwDefaultsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' The single filter, DefaultKey, is written without ILIKE, unlike the text filters of most
        ' providers here.
        MyBase.New(New vwDefaultsDataSet(), "vwDefaults", "DefaultKey")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strKey As String)
        ' Row 0 and maxRows -1, where FillPage passes its caller's values.
        FillQuery(dataSet, 0, -1, strKey)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strKey As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strKey)
    End Sub

    Public Function GetRecordCount(ByVal strKey As String) As Integer
        Return CountQuery(strKey)
    End Function

End Class

Imports System.Data

''' <summary>Reads the view avwTests: tests with their type, by description and type.</summary>
Public Class avwTestsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Two filters, description first and type second. Fill, FillPage and GetRecordCount pass
        ' strDescription then strType in this same order, so change both lists together.
        MyBase.New(New avwTestsDataSet(), "avwTests", "TestDescription ILIKE", "TestTypeDescription ILIKE")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strDescription As String, ByVal strType As String)
        ' Start row 0 and maxRows -1 are the only difference from FillPage.
        FillQuery(dataSet, 0, -1, strDescription, strType)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strDescription As String, ByVal strType As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strDescription, strType)
    End Sub

    Public Function GetRecordCount(ByVal strDescription As String, ByVal strType As String) As Integer
        Return CountQuery(strDescription, strType)
    End Function

End Class

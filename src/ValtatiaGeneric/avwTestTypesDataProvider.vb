Imports System.Data

''' <summary>Reads the view avwTestTypes: test types by description.</summary>
Public Class avwTestTypesDataProvider
    Inherits DataProviderBase

    ''' <summary>
    ''' Hands the base a fresh typed data set, the view name and one filter on the description. Each
    ''' method below passes one value, and that value lines up with this one filter.
    ''' </summary>
    Public Sub New()
        MyBase.New(New avwTestTypesDataSet(), "avwTestTypes", "TestTypeDescription ILIKE")
    End Sub

    ''' <summary>
    ''' Same as FillPage, but with start row 0 and maxRows -1 fixed.
    ''' </summary>
    Public Sub Fill(ByVal dataSet As DataSet, ByVal strType As String)
        FillQuery(dataSet, 0, -1, strType)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strType As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strType)
    End Sub

    Public Function GetRecordCount(ByVal strType As String) As Integer
        Return CountQuery(strType)
    End Function

End Class

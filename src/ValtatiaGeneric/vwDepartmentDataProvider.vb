Imports System.Data

''' <summary>
''' Reads the view vwDepartment: departments by code and name, active ones or all.
''' </summary>
Public Class vwDepartmentDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' The code and name filters use ILIKE, the PostgreSQL case-insensitive pattern match, and
        ' the active flag follows. Every method below passes values in this order: code, name,
        ' flag.
        MyBase.New(New vwDepartmentDataSet(), "vwDepartment", "DepartmentCode ILIKE", "DepartmentName ILIKE", "DepartmentIsActive")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strCode As String, ByVal strName As String, ByVal blnIsActive As Boolean)
        ' Starts at row 0 with maxRows -1 rather than the caller's paging values.
        FillQuery(dataSet, 0, -1, strCode, strName, blnIsActive)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strCode As String, ByVal strName As String, ByVal blnIsActive As Boolean, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strCode, strName, blnIsActive)
    End Sub

    Public Function GetRecordCount(ByVal strCode As String, ByVal strName As String, ByVal blnIsActive As Boolean) As Integer
        Return CountQuery(strCode, strName, blnIsActive)
    End Function

End Class

Imports System.Data

''' <summary>Reads the view vwCompanyTypes: company types by name, shown ones or all.</summary>
Public Class vwCompanyTypesDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' The name filter with ILIKE, the PostgreSQL case-insensitive pattern match, comes first,
        ' then the show flag. Fill, FillPage and GetRecordCount pass their values in that order.
        ' CompanyTypeShow is not a column of vwCompanyTypesDataTable.
        MyBase.New(New vwCompanyTypesDataSet(), "vwCompanyTypes", "CompanyTypeName ILIKE", "CompanyTypeShow")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strCompanyType As String, ByVal blnShow As Boolean)
        ' Uses row 0 and maxRows -1 in place of FillPage's paging values.
        FillQuery(dataSet, 0, -1, strCompanyType, blnShow)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strCompanyType As String, ByVal blnShow As Boolean, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strCompanyType, blnShow)
    End Sub

    Public Function GetRecordCount(ByVal strCompanyType As String, ByVal blnShow As Boolean) As Integer
        Return CountQuery(strCompanyType, blnShow)
    End Function

End Class

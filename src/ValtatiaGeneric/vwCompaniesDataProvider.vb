Imports System.Data

''' <summary>
''' Reads the view vwCompanies: companies with their type, by code, name, type, active and shown
''' type.
''' </summary>
Public Class vwCompaniesDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' There are five filters, in the order every call below passes its values. Code, name and
        ' type name use ILIKE, the PostgreSQL case-insensitive pattern match; the active and shown
        ' flags follow. CompanyTypeShow is not a column of vwCompaniesDataTable, so a caller can
        ' filter on it but never read it back from a row.
        MyBase.New(New vwCompaniesDataSet(), "vwCompanies", "CompanyCode ILIKE", "CompanyName ILIKE", "CompanyTypeName ILIKE", "CompanyIsActive", "CompanyTypeShow")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strCode As String, ByVal strName As String, ByVal strCompanyType As String, ByVal blnIsActive As Boolean, ByVal blnShow As Boolean)
        ' Passes row 0 and maxRows -1 where FillPage passes the caller's own paging values. The
        ' five filter values go through unchanged.
        FillQuery(dataSet, 0, -1, strCode, strName, strCompanyType, blnIsActive, blnShow)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strCode As String, ByVal strName As String, ByVal strCompanyType As String, ByVal blnIsActive As Boolean, ByVal blnShow As Boolean, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strCode, strName, strCompanyType, blnIsActive, blnShow)
    End Sub

    Public Function GetRecordCount(ByVal strCode As String, ByVal strName As String, ByVal strCompanyType As String, ByVal blnIsActive As Boolean, ByVal blnShow As Boolean) As Integer
        Return CountQuery(strCode, strName, strCompanyType, blnIsActive, blnShow)
    End Function

End Class

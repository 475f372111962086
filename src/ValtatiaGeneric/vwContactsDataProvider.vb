Imports System.Data

''' <summary>
''' Reads the view vwContacts: contacts with their salutation, by code, first and last name.
''' </summary>
Public Class vwContactsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' There are three text filters, each with ILIKE, the PostgreSQL case-insensitive pattern
        ' match, in the order the methods below pass code, first name and last name. Unlike the
        ' company contacts provider, this one has no active-flag filter.
        MyBase.New(New vwContactsDataSet(), "vwContacts", "ContactCode ILIKE", "ContactFirstName ILIKE", "ContactLastName ILIKE")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strCode As String, ByVal strFirstName As String, ByVal strLastName As String)
        ' Passes row 0 and maxRows -1 where FillPage passes its caller's paging values.
        FillQuery(dataSet, 0, -1, strCode, strFirstName, strLastName)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strCode As String, ByVal strFirstName As String, ByVal strLastName As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strCode, strFirstName, strLastName)
    End Sub

    Public Function GetRecordCount(ByVal strCode As String, ByVal strFirstName As String, ByVal strLastName As String) As Integer
        Return CountQuery(strCode, strFirstName, strLastName)
    End Function

End Class

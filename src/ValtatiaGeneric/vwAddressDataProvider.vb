Imports System.Data

''' <summary>
''' Reads the view vwAddress: the addresses of a company with their type, suburb, postcode, state
''' and country.
''' </summary>
Public Class vwAddressDataProvider
    Inherits DataProviderBase

    Public Sub New()
        MyBase.New(New vwAddressDataSet(), "vwAddress", "CompanyID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal intCompanyID As Integer)
        FillQuery(dataSet, 0, -1, intCompanyID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal intCompanyID As Integer, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, intCompanyID)
    End Sub

    Public Function GetRecordCount(ByVal intCompanyID As Integer) As Integer
        Return CountQuery(intCompanyID)
    End Function

End Class

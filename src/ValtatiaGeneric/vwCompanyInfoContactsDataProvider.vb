Imports System.Data

''' <summary>
''' Reads the view vwCompanyInfoContacts: the contacts of a company with their salutation, active
''' ones or all.
''' </summary>
Public Class vwCompanyInfoContactsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        MyBase.New(New vwCompanyInfoContactsDataSet(), "vwCompanyInfoContacts", "CompanyID", "ContactIsActive")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal intCompanyID As Integer, ByVal blnActive As Boolean)
        FillQuery(dataSet, 0, -1, intCompanyID, blnActive)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal intCompanyID As Integer, ByVal blnActive As Boolean, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, intCompanyID, blnActive)
    End Sub

    Public Function GetRecordCount(ByVal intCompanyID As Integer, ByVal blnActive As Boolean) As Integer
        Return CountQuery(intCompanyID, blnActive)
    End Function

End Class

Imports System.Data

''' <summary>Reads the view vwcContacts: the contacts of a company with their department.</summary>
Public Class vwcContactsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Filters on CompanyID alone. The vwcContacts table does not load that column, so the
        ' returned rows do not carry the company they were selected by.
        MyBase.New(New vwcContactsDataSet(), "vwcContacts", "CompanyID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal intCompanyID As Long)
        ' Same as FillPage with start row 0 and max rows -1.
        FillQuery(dataSet, 0, -1, intCompanyID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal intCompanyID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, intCompanyID)
    End Sub

    ''' <summary>
    ''' Counts with the same CompanyID filter that both fill methods use.
    ''' </summary>
    Public Function GetRecordCount(ByVal intCompanyID As Long) As Integer
        Return CountQuery(intCompanyID)
    End Function

End Class

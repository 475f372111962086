Imports System.Data

''' <summary>Reads and writes the xCompanies records (see BusinessComponentDataAdapter).</summary>
Public Class xCompaniesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        ' Pairs a new xCompaniesDataSet with the table name xCompanies.
        MyBase.New(New xCompaniesDataSet(), "xCompanies")
    End Sub

    Public Sub FillByCompanyTypeID(ByVal dataSet As DataSet, ByVal companyTypeID As Object)
        ' Filters xCompanies on CompanyTypeID, the auto-numbered ID of xCompanyTypes. Start row 0
        ' and max rows -1 replace the page that FillPage takes.
        FillRows(dataSet, 0, -1, "CompanyTypeID", companyTypeID)
    End Sub

    Public Sub FillPageByCompanyTypeID(ByVal dataSet As DataSet, ByVal companyTypeID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "CompanyTypeID", companyTypeID)
    End Sub

    Public Function GetRecordCountByCompanyTypeID(ByVal companyTypeID As Object) As Integer
        ' Counts with the same column and value. The ID is typed Object and passed on as it is.
        Return CountRows("CompanyTypeID", companyTypeID)
    End Function

End Class

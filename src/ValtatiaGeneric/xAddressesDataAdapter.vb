Imports System.Data

''' <summary>Reads and writes the xAddresses records (see BusinessComponentDataAdapter).</summary>
Public Class xAddressesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        ' Every method below passes a column name as a string. Each of the six names matches a
        ' Long column of xAddressesDataTable, so a renamed column must be renamed here too.
        MyBase.New(New xAddressesDataSet(), "xAddresses")
    End Sub

    ''' <summary>
    ''' The ID is typed Object and handed to FillRows as it is, even though the AddressTypeID column
    ''' is Long.
    ''' </summary>
    Public Sub FillByAddressTypeID(ByVal dataSet As DataSet, ByVal addressTypeID As Object)
        ' Same path as FillPageByAddressTypeID, with start row 0 and max rows -1 in place of a
        ' page.
        FillRows(dataSet, 0, -1, "AddressTypeID", addressTypeID)
    End Sub

    Public Sub FillPageByAddressTypeID(ByVal dataSet As DataSet, ByVal addressTypeID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' startRow and maxRows reach FillRows unchanged. No range check is made here.
        FillRows(dataSet, startRow, maxRows, "AddressTypeID", addressTypeID)
    End Sub

    Public Function GetRecordCountByAddressTypeID(ByVal addressTypeID As Object) As Integer
        ' Counts with the same column and value as the two fill methods, without a data set.
        Return CountRows("AddressTypeID", addressTypeID)
    End Function

    Public Sub FillByCompanyID(ByVal dataSet As DataSet, ByVal companyID As Object)
        ' Filters xAddresses on CompanyID. Start row 0 and max rows -1 are used, as in every Fill
        ' form here.
        FillRows(dataSet, 0, -1, "CompanyID", companyID)
    End Sub

    Public Sub FillPageByCompanyID(ByVal dataSet As DataSet, ByVal companyID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "CompanyID", companyID)
    End Sub

    Public Function GetRecordCountByCompanyID(ByVal companyID As Object) As Integer
        Return CountRows("CompanyID", companyID)
    End Function

    Public Sub FillByCountryID(ByVal dataSet As DataSet, ByVal countryID As Object)
        ' CountryID filter, with the same shape as the groups above.
        FillRows(dataSet, 0, -1, "CountryID", countryID)
    End Sub

    Public Sub FillPageByCountryID(ByVal dataSet As DataSet, ByVal countryID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "CountryID", countryID)
    End Sub

    Public Function GetRecordCountByCountryID(ByVal countryID As Object) As Integer
        Return CountRows("CountryID", countryID)
    End Function

    Public Sub FillByPostcodeID(ByVal dataSet As DataSet, ByVal postcodeID As Object)
        ' PostcodeID filter. The fill, page and count methods share the column name string, so all
        ' three change together.
        FillRows(dataSet, 0, -1, "PostcodeID", postcodeID)
    End Sub

    Public Sub FillPageByPostcodeID(ByVal dataSet As DataSet, ByVal postcodeID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "PostcodeID", postcodeID)
    End Sub

    Public Function GetRecordCountByPostcodeID(ByVal postcodeID As Object) As Integer
        Return CountRows("PostcodeID", postcodeID)
    End Function

    Public Sub FillByStateID(ByVal dataSet As DataSet, ByVal stateID As Object)
        ' StateID filter, with the same three-method shape.
        FillRows(dataSet, 0, -1, "StateID", stateID)
    End Sub

    Public Sub FillPageByStateID(ByVal dataSet As DataSet, ByVal stateID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "StateID", stateID)
    End Sub

    Public Function GetRecordCountByStateID(ByVal stateID As Object) As Integer
        Return CountRows("StateID", stateID)
    End Function

    Public Sub FillBySuburbID(ByVal dataSet As DataSet, ByVal suburbID As Object)
        ' SuburbID filter. AddressLine1 and AddressLine2 have no filter method, but every Long
        ' column except AddressID has one.
        FillRows(dataSet, 0, -1, "SuburbID", suburbID)
    End Sub

    Public Sub FillPageBySuburbID(ByVal dataSet As DataSet, ByVal suburbID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "SuburbID", suburbID)
    End Sub

    Public Function GetRecordCountBySuburbID(ByVal suburbID As Object) As Integer
        Return CountRows("SuburbID", suburbID)
    End Function

End Class

Imports System.Data

''' <summary>Reads the view vwAddressTypes: address types by name, shown ones or all.</summary>
Public Class vwAddressTypesDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' The first filter text puts ILIKE, PostgreSQL's case-insensitive pattern operator, after
        ' AddressTypeName. The second filter is AddressTypeShow.
        MyBase.New(New vwAddressTypesDataSet(), "vwAddressTypes", "AddressTypeName ILIKE", "AddressTypeShow")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strAddressType As String, ByVal blnIsActive As Boolean)
        ' blnIsActive goes into the AddressTypeShow slot by position. Start row 0 and max rows -1
        ' take the place of FillPage's window.
        FillQuery(dataSet, 0, -1, strAddressType, blnIsActive)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strAddressType As String, ByVal blnIsActive As Boolean, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, strAddressType, blnIsActive)
    End Sub

    Public Function GetRecordCount(ByVal strAddressType As String, ByVal blnIsActive As Boolean) As Integer
        Return CountQuery(strAddressType, blnIsActive)
    End Function

End Class

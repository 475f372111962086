Imports System.Data

''' <summary>Reads the view avwSpoolTests: the tests of a spool.</summary>
Public Class avwSpoolTestsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Takes two plain criteria, SpoolID and then TestID. Each method below passes its values
        ' in that order.
        MyBase.New(New avwSpoolTestsDataSet(), "avwSpoolTests", "SpoolID", "TestID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngSpoolID As Long, ByVal lngTestID As Long)
        ' Passes 0 and -1 for paging, followed by the spool and the test in constructor order.
        FillQuery(dataSet, 0, -1, lngSpoolID, lngTestID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngSpoolID As Long, ByVal lngTestID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngSpoolID, lngTestID)
    End Sub

    Public Function GetRecordCount(ByVal lngSpoolID As Long, ByVal lngTestID As Long) As Integer
        ' Uses the same spool and test values as Fill, so the count covers the same selection.
        Return CountQuery(lngSpoolID, lngTestID)
    End Function

End Class

Imports System.Data

''' <summary>Reads the view avwWeldTests: the tests of a weld.</summary>
Public Class avwWeldTestsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Two filter columns, WeldID then WeldTestTestID. Fill, FillPage and GetRecordCount all
        ' pass their two values in this same order.
        MyBase.New(New avwWeldTestsDataSet(), "avwWeldTests", "WeldID", "WeldTestTestID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngWeldID As Long, ByVal lngTestID As Long)
        ' Start row 0 and max rows -1 take the place of FillPage's row window. The filter values
        ' are the same as in FillPage.
        FillQuery(dataSet, 0, -1, lngWeldID, lngTestID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngWeldID As Long, ByVal lngTestID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngWeldID, lngTestID)
    End Sub

    Public Function GetRecordCount(ByVal lngWeldID As Long, ByVal lngTestID As Long) As Integer
        Return CountQuery(lngWeldID, lngTestID)
    End Function

End Class

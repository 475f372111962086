Imports System.Data

''' <summary>Reads the view avwWeldOrder: the order of the welds of a spool.</summary>
Public Class avwWeldOrderDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Three filters, in the order SpoolID, WeldID, WeldNumber. Each method passes lngSpoolID,
        ' lngWeldID, strWeldNumber in that same order (Long, Long, String). The data set has no
        ' SpoolID column, so the spool must be kept by the caller.
        MyBase.New(New avwWeldOrderDataSet(), "avwWeldOrder", "SpoolID", "WeldID", "WeldNumber")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngSpoolID As Long, ByVal lngWeldID As Long, ByVal strWeldNumber As String)
        ' The whole result, with start row 0 and maxRows -1.
        FillQuery(dataSet, 0, -1, lngSpoolID, lngWeldID, strWeldNumber)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngSpoolID As Long, ByVal lngWeldID As Long, ByVal strWeldNumber As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngSpoolID, lngWeldID, strWeldNumber)
    End Sub

    Public Function GetRecordCount(ByVal lngSpoolID As Long, ByVal lngWeldID As Long, ByVal strWeldNumber As String) As Integer
        ' Counts with the same three values, in the same order as Fill.
        Return CountQuery(lngSpoolID, lngWeldID, strWeldNumber)
    End Function

End Class

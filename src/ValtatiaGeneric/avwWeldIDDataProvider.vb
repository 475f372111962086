Imports System.Data

''' <summary>
''' Reads the view avwWeldID: the ID of the weld of a spool with this weld number.
''' </summary>
Public Class avwWeldIDDataProvider
    Inherits DataProviderBase

    Public Sub New()
        MyBase.New(New avwWeldIDDataSet(), "avwWeldID", "SpoolID", "WeldNumber")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngSpoolID As Long, ByVal strWeldNumber As String)
        FillQuery(dataSet, 0, -1, lngSpoolID, strWeldNumber)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngSpoolID As Long, ByVal strWeldNumber As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngSpoolID, strWeldNumber)
    End Sub

    Public Function GetRecordCount(ByVal lngSpoolID As Long, ByVal strWeldNumber As String) As Integer
        Return CountQuery(lngSpoolID, strWeldNumber)
    End Function

End Class

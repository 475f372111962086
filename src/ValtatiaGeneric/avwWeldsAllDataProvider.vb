Imports System.Data

''' <summary>Reads the view avwWeldsAll: the welds of a spool with all their details.</summary>
Public Class avwWeldsAllDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' SpoolID is the single filter column. Each method passes one spool ID in its place.
        MyBase.New(New avwWeldsAllDataSet(), "avwWeldsAll", "SpoolID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngSpoolID As Long)
        FillQuery(dataSet, 0, -1, lngSpoolID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngSpoolID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Same filter as Fill. startRow and maxRows pick the page, and GetRecordCount with the
        ' same spool ID gives the total for paging.
        FillQuery(dataSet, startRow, maxRows, lngSpoolID)
    End Sub

    Public Function GetRecordCount(ByVal lngSpoolID As Long) As Integer
        Return CountQuery(lngSpoolID)
    End Function

End Class

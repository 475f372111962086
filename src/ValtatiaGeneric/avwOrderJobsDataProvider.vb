Imports System.Data

''' <summary>Reads the view avwOrderJobs: the jobs of an order, with their customer.</summary>
Public Class avwOrderJobsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Two filters, OrderID then JobID; each method passes lngOrderID first.
        MyBase.New(New avwOrderJobsDataSet(), "avwOrderJobs", "OrderID", "JobID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngOrderID As Long, ByVal lngJobID As Long)
        ' Same call as FillPage with startRow 0 and maxRows -1.
        FillQuery(dataSet, 0, -1, lngOrderID, lngJobID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngOrderID As Long, ByVal lngJobID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' FillPage(ds, 12, 5, 0, 10) becomes FillQuery(ds, 0, 10, 12, 5).
        FillQuery(dataSet, startRow, maxRows, lngOrderID, lngJobID)
    End Sub

    Public Function GetRecordCount(ByVal lngOrderID As Long, ByVal lngJobID As Long) As Integer
        ' Counts with the same order and job IDs that Fill takes.
        Return CountQuery(lngOrderID, lngJobID)
    End Function

End Class

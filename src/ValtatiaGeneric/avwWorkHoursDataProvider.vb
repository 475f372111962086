Imports System.Data

''' <summary>
''' Reads the view avwWorkHours: the work hours booked on a job, with their charge type.
''' </summary>
Public Class avwWorkHoursDataProvider
    Inherits DataProviderBase

    Public Sub New()
        MyBase.New(New avwWorkHoursDataSet(), "avwWorkHours", "JobID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngJobID As Long)
        FillQuery(dataSet, 0, -1, lngJobID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngJobID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngJobID)
    End Sub

    Public Function GetRecordCount(ByVal lngJobID As Long) As Integer
        Return CountQuery(lngJobID)
    End Function

End Class

Imports System.Data

''' <summary>
''' Reads the view avwHydroSummaryGetID: the hydro summary record of a job for a charge type.
''' </summary>
Public Class avwHydroSummaryGetIDDataProvider
    Inherits DataProviderBase

    Public Sub New()
        MyBase.New(New avwHydroSummaryGetIDDataSet(), "avwHydroSummaryGetID", "JobID", "ChargeTypeID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngJobID As Long, ByVal lngTypeID As Long)
        FillQuery(dataSet, 0, -1, lngJobID, lngTypeID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngJobID As Long, ByVal lngTypeID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngJobID, lngTypeID)
    End Sub

    Public Function GetRecordCount(ByVal lngJobID As Long, ByVal lngTypeID As Long) As Integer
        Return CountQuery(lngJobID, lngTypeID)
    End Function

End Class

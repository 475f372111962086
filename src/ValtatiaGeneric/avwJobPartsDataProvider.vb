Imports System.Data

''' <summary>Reads the view avwJobParts: the parts of a job.</summary>
Public Class avwJobPartsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Two filters, JobID then PartID; every method below passes lngJobID before lngPartID, and
        ' keeping that order matches each value to its filter name.
        MyBase.New(New avwJobPartsDataSet(), "avwJobParts", "JobID", "PartID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngJobID As Long, ByVal lngPartID As Long)
        ' Same call as FillPage with startRow 0 and maxRows -1.
        FillQuery(dataSet, 0, -1, lngJobID, lngPartID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngJobID As Long, ByVal lngPartID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngJobID, lngPartID)
    End Sub

    Public Function GetRecordCount(ByVal lngJobID As Long, ByVal lngPartID As Long) As Integer
        ' Takes the same two filter values as Fill, without the paging pair.
        Return CountQuery(lngJobID, lngPartID)
    End Function

End Class

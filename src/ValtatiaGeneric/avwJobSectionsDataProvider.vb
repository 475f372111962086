Imports System.Data

''' <summary>Reads the view avwJobSections: the sections of a job.</summary>
Public Class avwJobSectionsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' One filter, JobID; each method below fills it with its single Long argument.
        MyBase.New(New avwJobSectionsDataSet(), "avwJobSections", "JobID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngJobID As Long)
        ' Same call as FillPage with startRow 0 and maxRows -1.
        FillQuery(dataSet, 0, -1, lngJobID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngJobID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' FillPage(ds, 3, 0, 25) becomes FillQuery(ds, 0, 25, 3).
        FillQuery(dataSet, startRow, maxRows, lngJobID)
    End Sub

    Public Function GetRecordCount(ByVal lngJobID As Long) As Integer
        Return CountQuery(lngJobID)
    End Function

End Class

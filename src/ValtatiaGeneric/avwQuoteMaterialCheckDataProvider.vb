Imports System.Data

''' <summary>
''' Reads the view avwQuoteMaterialCheck: the quote material of a job section for a part, if there
''' is one.
''' </summary>
Public Class avwQuoteMaterialCheckDataProvider
    Inherits DataProviderBase

    Public Sub New()
        MyBase.New(New avwQuoteMaterialCheckDataSet(), "avwQuoteMaterialCheck", "JobSectionID", "PartID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngJobSectionID As Long, ByVal lngPartID As Long)
        FillQuery(dataSet, 0, -1, lngJobSectionID, lngPartID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngJobSectionID As Long, ByVal lngPartID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngJobSectionID, lngPartID)
    End Sub

    Public Function GetRecordCount(ByVal lngJobSectionID As Long, ByVal lngPartID As Long) As Integer
        Return CountQuery(lngJobSectionID, lngPartID)
    End Function

End Class

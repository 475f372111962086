Imports System.Data

''' <summary>
''' Reads the view avwQuoteMaterials: the quote materials of a job section with their part numbers.
''' </summary>
Public Class avwQuoteMaterialsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        MyBase.New(New avwQuoteMaterialsDataSet(), "avwQuoteMaterials", "JobSectionID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngJobSectionID As Long)
        FillQuery(dataSet, 0, -1, lngJobSectionID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngJobSectionID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngJobSectionID)
    End Sub

    Public Function GetRecordCount(ByVal lngJobSectionID As Long) As Integer
        Return CountQuery(lngJobSectionID)
    End Function

End Class

Imports System.Data

''' <summary>
''' Reads the view avwVariationSummary: the variation summary of a job by charge type, for a
''' variation number.
''' </summary>
Public Class avwVariationSummaryDataProvider
    Inherits DataProviderBase

    Public Sub New()
        MyBase.New(New avwVariationSummaryDataSet(), "avwVariationSummary", "JobID", "VariationSummaryNumber")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngJobID As Long, ByVal intVariationNumber As Integer)
        FillQuery(dataSet, 0, -1, lngJobID, intVariationNumber)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngJobID As Long, ByVal intVariationNumber As Integer, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngJobID, intVariationNumber)
    End Sub

    Public Function GetRecordCount(ByVal lngJobID As Long, ByVal intVariationNumber As Integer) As Integer
        Return CountQuery(lngJobID, intVariationNumber)
    End Function

End Class

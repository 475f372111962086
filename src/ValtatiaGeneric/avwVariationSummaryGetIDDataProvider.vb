Imports System.Data

''' <summary>
''' Reads the view avwVariationSummaryGetID: the variation summary record of a job for a charge type
''' and variation number.
''' </summary>
Public Class avwVariationSummaryGetIDDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Three filters, in the order JobID, ChargeTypeID, VariationSummaryNumber. Every method
        ' passes lngJobID, lngTypeID, lintVarNumber in that same order (Long, Long, Integer), so
        ' all three lists must change together. The data set keeps only the ID, charge and number,
        ' not the job or charge type.
        MyBase.New(New avwVariationSummaryGetIDDataSet(), "avwVariationSummaryGetID", "JobID", "ChargeTypeID", "VariationSummaryNumber")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngJobID As Long, ByVal lngTypeID As Long, ByVal lintVarNumber As Integer)
        ' Start row 0 and maxRows -1 are fixed here; FillPage takes them from the caller.
        FillQuery(dataSet, 0, -1, lngJobID, lngTypeID, lintVarNumber)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngJobID As Long, ByVal lngTypeID As Long, ByVal lintVarNumber As Integer, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngJobID, lngTypeID, lintVarNumber)
    End Sub

    Public Function GetRecordCount(ByVal lngJobID As Long, ByVal lngTypeID As Long, ByVal lintVarNumber As Integer) As Integer
        ' Counts with the same three values, in the same order as Fill.
        Return CountQuery(lngJobID, lngTypeID, lintVarNumber)
    End Function

End Class

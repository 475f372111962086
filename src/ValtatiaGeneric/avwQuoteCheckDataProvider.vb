Imports System.Data

''' <summary>
''' Reads the view avwQuoteCheck: the quote lines of a quote section, to check whether it has any.
''' </summary>
Public Class avwQuoteCheckDataProvider
    Inherits DataProviderBase

    Public Sub New()
        MyBase.New(New avwQuoteCheckDataSet(), "avwQuoteCheck", "QuoteSectionID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngSectionID As Long)
        FillQuery(dataSet, 0, -1, lngSectionID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngSectionID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngSectionID)
    End Sub

    Public Function GetRecordCount(ByVal lngSectionID As Long) As Integer
        Return CountQuery(lngSectionID)
    End Function

End Class

Imports System.Data

''' <summary>Reads the view avwSpools: the spools of a job, by number and drawing.</summary>
Public Class avwSpoolsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' JobID is compared as a plain value, while SpoolNumber and SpoolDrawing use
        ' case-insensitive ILIKE. Fill, FillPage and GetRecordCount pass job, number and drawing
        ' in that order.
        MyBase.New(New avwSpoolsDataSet(), "avwSpools", "JobID", "SpoolNumber ILIKE", "SpoolDrawing ILIKE")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngJobID As Long, ByVal strNumber As String, ByVal strDrawing As String)
        ' The start row is 0 and the row limit is -1. Note that the filter order puts the number
        ' before the drawing.
        FillQuery(dataSet, 0, -1, lngJobID, strNumber, strDrawing)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngJobID As Long, ByVal strNumber As String, ByVal strDrawing As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngJobID, strNumber, strDrawing)
    End Sub

    Public Function GetRecordCount(ByVal lngJobID As Long, ByVal strNumber As String, ByVal strDrawing As String) As Integer
        ' Uses the same three filter values, in the same order, as Fill and FillPage.
        Return CountQuery(lngJobID, strNumber, strDrawing)
    End Function

End Class

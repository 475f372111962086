Imports System.Data

''' <summary>
''' Reads the view avwJobs: jobs with customer and status, by job number, description and status.
''' </summary>
Public Class avwJobsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Three filters: the two String ones carry an ILIKE operator in their names and StatusID
        ' carries none; the values passed below follow this order.
        MyBase.New(New avwJobsDataSet(), "avwJobs", "JobNumber ILIKE", "JobDescription ILIKE", "StatusID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strJobNumber As String, ByVal strDescription As String, ByVal lngStatusID As Long)
        ' Values go as String, String, Long in filter order; swapping the two strings would search
        ' the number by the description and the description by the number.
        FillQuery(dataSet, 0, -1, strJobNumber, strDescription, lngStatusID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strJobNumber As String, ByVal strDescription As String, ByVal lngStatusID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Same arguments as Fill, plus the paging pair, which goes before the filter values.
        FillQuery(dataSet, startRow, maxRows, strJobNumber, strDescription, lngStatusID)
    End Sub

    Public Function GetRecordCount(ByVal strJobNumber As String, ByVal strDescription As String, ByVal lngStatusID As Long) As Integer
        ' Counts with the same three filter values, without paging.
        Return CountQuery(strJobNumber, strDescription, lngStatusID)
    End Function

End Class

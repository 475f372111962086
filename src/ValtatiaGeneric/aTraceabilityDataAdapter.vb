Imports System.Data

''' <summary>Reads and writes the aTraceability records (see BusinessComponentDataAdapter).</summary>
Public Class aTraceabilityDataAdapter
    Inherits BusinessComponentDataAdapter

    ''' <summary>
    ''' Uses a new aTraceabilityDataSet for each adapter, under the name "aTraceability".
    ''' </summary>
    Public Sub New()
        MyBase.New(New aTraceabilityDataSet(), "aTraceability")
    End Sub

    ''' <summary>
    ''' Fills all traceability rows of one job, with start 0 and maximum -1.
    ''' </summary>
    Public Sub FillByJobID(ByVal dataSet As DataSet, ByVal jobID As Object)
        FillRows(dataSet, 0, -1, "JobID", jobID)
    End Sub

    ''' <summary>
    ''' Same JobID filter as FillByJobID, with the caller's paging values.
    ''' </summary>
    Public Sub FillPageByJobID(ByVal dataSet As DataSet, ByVal jobID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "JobID", jobID)
    End Sub

    ''' <summary>
    ''' Counts with the same "JobID" filter.
    ''' </summary>
    Public Function GetRecordCountByJobID(ByVal jobID As Object) As Integer
        Return CountRows("JobID", jobID)
    End Function

End Class

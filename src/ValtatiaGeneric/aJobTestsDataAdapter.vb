Imports System.Data

''' <summary>Reads and writes the aJobTests records (see BusinessComponentDataAdapter).</summary>
Public Class aJobTestsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        ' "aJobTests" must equal the table name that aJobTestsDataSet registers.
        MyBase.New(New aJobTestsDataSet(), "aJobTests")
    End Sub

    Public Sub FillByJobID(ByVal dataSet As DataSet, ByVal jobID As Object)
        ' The same FillRows call as the page version, but with 0 and -1 in the startRow and
        ' maxRows positions.
        FillRows(dataSet, 0, -1, "JobID", jobID)
    End Sub

    Public Sub FillPageByJobID(ByVal dataSet As DataSet, ByVal jobID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' The caller's startRow and maxRows pass through unchanged.
        FillRows(dataSet, startRow, maxRows, "JobID", jobID)
    End Sub

    Public Function GetRecordCountByJobID(ByVal jobID As Object) As Integer
        ' Counts over the JobID column and key that the JobID fills use.
        Return CountRows("JobID", jobID)
    End Function

    Public Sub FillByTestID(ByVal dataSet As DataSet, ByVal testID As Object)
        ' The TestID methods repeat the JobID trio, with only the filter column changed.
        FillRows(dataSet, 0, -1, "TestID", testID)
    End Sub

    Public Sub FillPageByTestID(ByVal dataSet As DataSet, ByVal testID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "TestID", testID)
    End Sub

    Public Function GetRecordCountByTestID(ByVal testID As Object) As Integer
        ' Applies the TestID filter that both TestID fills use.
        Return CountRows("TestID", testID)
    End Function

End Class

Imports System.Data

''' <summary>Reads and writes the aJobParts records (see BusinessComponentDataAdapter).</summary>
Public Class aJobPartsDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        ' "aJobParts" must match the table name that aJobPartsDataSet registers.
        MyBase.New(New aJobPartsDataSet(), "aJobParts")
    End Sub

    Public Sub FillByJobID(ByVal dataSet As DataSet, ByVal jobID As Object)
        ' The same call as FillPageByJobID, but with 0 and -1 in the startRow and maxRows
        ' positions.
        FillRows(dataSet, 0, -1, "JobID", jobID)
    End Sub

    Public Sub FillPageByJobID(ByVal dataSet As DataSet, ByVal jobID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Forwards the caller's startRow and maxRows unchanged.
        FillRows(dataSet, startRow, maxRows, "JobID", jobID)
    End Sub

    Public Function GetRecordCountByJobID(ByVal jobID As Object) As Integer
        ' Counts with the same JobID column and key that the JobID fills use.
        Return CountRows("JobID", jobID)
    End Function

    Public Sub FillByPartID(ByVal dataSet As DataSet, ByVal partID As Object)
        ' The PartID methods mirror the JobID ones, with only the column name changed.
        FillRows(dataSet, 0, -1, "PartID", partID)
    End Sub

    Public Sub FillPageByPartID(ByVal dataSet As DataSet, ByVal partID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "PartID", partID)
    End Sub

    Public Function GetRecordCountByPartID(ByVal partID As Object) As Integer
        ' Applies the PartID filter that both PartID fills use.
        Return CountRows("PartID", partID)
    End Function

End Class

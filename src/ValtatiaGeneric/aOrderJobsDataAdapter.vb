Imports System.Data

''' <summary>Reads and writes the aOrderJobs records (see BusinessComponentDataAdapter).</summary>
Public Class aOrderJobsDataAdapter
    Inherits BusinessComponentDataAdapter

    ''' <summary>
    ''' Hands the base class a new aOrderJobsDataSet and the table name it must use; the two filter
    ''' columns below are both columns of that table.
    ''' </summary>
    Public Sub New()
        MyBase.New(New aOrderJobsDataSet(), "aOrderJobs")
    End Sub

    ''' <summary>
    ''' Loads all rows with the given JobID, passing 0 and -1 in the start and row-limit slots that
    ''' FillPageByJobID fills from its arguments.
    ''' </summary>
    Public Sub FillByJobID(ByVal dataSet As DataSet, ByVal jobID As Object)
        FillRows(dataSet, 0, -1, "JobID", jobID)
    End Sub

    Public Sub FillPageByJobID(ByVal dataSet As DataSet, ByVal jobID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "JobID", jobID)
    End Sub

    Public Function GetRecordCountByJobID(ByVal jobID As Object) As Integer
        Return CountRows("JobID", jobID)
    End Function

    ''' <summary>
    ''' The OrderID methods mirror the JobID ones; only the filter column name differs.
    ''' </summary>
    Public Sub FillByOrderID(ByVal dataSet As DataSet, ByVal orderID As Object)
        FillRows(dataSet, 0, -1, "OrderID", orderID)
    End Sub

    Public Sub FillPageByOrderID(ByVal dataSet As DataSet, ByVal orderID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "OrderID", orderID)
    End Sub

    Public Function GetRecordCountByOrderID(ByVal orderID As Object) As Integer
        Return CountRows("OrderID", orderID)
    End Function

End Class

Imports System.Data

''' <summary>Reads and writes the aSpoolTests records (see BusinessComponentDataAdapter).</summary>
Public Class aSpoolTestsDataAdapter
    Inherits BusinessComponentDataAdapter

    ''' <summary>
    ''' Binds a new aSpoolTestsDataSet to "aSpoolTests". The table holds only an ID plus SpoolID and
    ''' TestID, so this adapter can query from either side.
    ''' </summary>
    Public Sub New()
        MyBase.New(New aSpoolTestsDataSet(), "aSpoolTests")
    End Sub

    ''' <summary>
    ''' Gives the tests recorded for one spool: filters on SpoolID with start 0 and maximum -1.
    ''' </summary>
    Public Sub FillBySpoolID(ByVal dataSet As DataSet, ByVal spoolID As Object)
        FillRows(dataSet, 0, -1, "SpoolID", spoolID)
    End Sub

    ''' <summary>
    ''' The paged form of FillBySpoolID, with the caller's start and maximum.
    ''' </summary>
    Public Sub FillPageBySpoolID(ByVal dataSet As DataSet, ByVal spoolID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "SpoolID", spoolID)
    End Sub

    Public Function GetRecordCountBySpoolID(ByVal spoolID As Object) As Integer
        Return CountRows("SpoolID", spoolID)
    End Function

    ''' <summary>
    ''' The reverse direction: filters the same rows by TestID to find the spools that carry one
    ''' test.
    ''' </summary>
    Public Sub FillByTestID(ByVal dataSet As DataSet, ByVal testID As Object)
        FillRows(dataSet, 0, -1, "TestID", testID)
    End Sub

    Public Sub FillPageByTestID(ByVal dataSet As DataSet, ByVal testID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "TestID", testID)
    End Sub

    ''' <summary>
    ''' Counts by TestID with the same filter as FillByTestID and FillPageByTestID.
    ''' </summary>
    Public Function GetRecordCountByTestID(ByVal testID As Object) As Integer
        Return CountRows("TestID", testID)
    End Function

End Class

Imports System.Data

''' <summary>Reads the view avwJobTests: the tests of a job with their percentage.</summary>
Public Class avwJobTestsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Filters JobID then TestID; the parameters are typed Long despite their int prefix, and
        ' every method passes them in that order.
        MyBase.New(New avwJobTestsDataSet(), "avwJobTests", "JobID", "TestID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal intJobID As Long, ByVal intTestID As Long)
        ' Same call as FillPage with startRow 0 and maxRows -1.
        FillQuery(dataSet, 0, -1, intJobID, intTestID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal intJobID As Long, ByVal intTestID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' FillPage(ds, 4, 2, 0, 10) becomes FillQuery(ds, 0, 10, 4, 2).
        FillQuery(dataSet, startRow, maxRows, intJobID, intTestID)
    End Sub

    Public Function GetRecordCount(ByVal intJobID As Long, ByVal intTestID As Long) As Integer
        Return CountQuery(intJobID, intTestID)
    End Function

End Class

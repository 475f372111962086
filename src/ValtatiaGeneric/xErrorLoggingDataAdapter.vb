Imports System.Data

''' <summary>Reads and writes the xErrorLogging records (see BusinessComponentDataAdapter).</summary>
Public Class xErrorLoggingDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        ' Pairs a new xErrorLoggingDataSet with the table name xErrorLogging.
        MyBase.New(New xErrorLoggingDataSet(), "xErrorLogging")
    End Sub

    Public Sub FillByUserID(ByVal dataSet As DataSet, ByVal userID As Object)
        ' Filters xErrorLogging on UserID, with start row 0 and max rows -1 where FillPage passes
        ' a page.
        FillRows(dataSet, 0, -1, "UserID", userID)
    End Sub

    Public Sub FillPageByUserID(ByVal dataSet As DataSet, ByVal userID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Paging values go to FillRows as given.
        FillRows(dataSet, startRow, maxRows, "UserID", userID)
    End Sub

    Public Function GetRecordCountByUserID(ByVal userID As Object) As Integer
        ' Counts with the same column and value. The value is typed Object and passed on
        ' unchanged.
        Return CountRows("UserID", userID)
    End Function

End Class

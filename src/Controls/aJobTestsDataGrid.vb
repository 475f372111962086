Namespace Controls
''' <summary>
''' The aJobTests records: all of them, or for FillMethod "FillByJobID", "FillByTestID" those with
''' the key held in the FillBy property of that method.
''' </summary>
Public Class aJobTestsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Key read by the "FillByJobID" branch; it defaults to 0.
    ''' </summary>
    Public Property FillByJobIDJobID() As Long
    ''' <summary>
    ''' Key read by the "FillByTestID" branch; it defaults to 0.
    ''' </summary>
    Public Property FillByTestIDTestID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aJobTestsDataSet()
    End Function

    ''' <summary>
    ''' Routes the load through FillMethod to a job filter, a test filter or no filter. Within each
    ''' route, a negative maxRows means all rows, and any other value means the page given by
    ''' startRow and maxRows.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' The adapter is fetched from the factory on each call; this class does not keep it.
        Dim adapter As ValtatiaGeneric.aJobTestsDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaJobTestsDataAdapter()
        Select Case FillMethod
            Case "FillByJobID"
                If maxRows < 0 Then
                    adapter.FillByJobID(dataSet, FillByJobIDJobID)
                Else
                    adapter.FillPageByJobID(dataSet, FillByJobIDJobID, startRow, maxRows)
                End If
            Case "FillByTestID"
                If maxRows < 0 Then
                    adapter.FillByTestID(dataSet, FillByTestIDTestID)
                Else
                    ' For example, FillByTestIDTestID 3 with startRow 50 and maxRows 25 calls
                    ' FillPageByTestID(dataSet, 3, 50, 25).
                    adapter.FillPageByTestID(dataSet, FillByTestIDTestID, startRow, maxRows)
                End If
            Case Else
                If maxRows < 0 Then
                    adapter.Fill(dataSet)
                Else
                    adapter.FillPage(dataSet, startRow, maxRows)
                End If
        End Select
    End Sub
End Class
End Namespace

Namespace Controls
''' <summary>
''' The aSpoolTests records: all of them, or for FillMethod "FillBySpoolID", "FillByTestID" those
''' with the key held in the FillBy property of that method.
''' </summary>
Public Class aSpoolTestsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Key for the "FillBySpoolID" queries; ignored for any other FillMethod.
    ''' </summary>
    Public Property FillBySpoolIDSpoolID() As Long
    ''' <summary>
    ''' Key for the "FillByTestID" queries; both properties can be set at once, but only the one
    ''' matching FillMethod is used.
    ''' </summary>
    Public Property FillByTestIDTestID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aSpoolTestsDataSet()
    End Function

    ''' <summary>
    ''' The adapter is fetched from the factory on each call, then FillMethod and the sign of
    ''' maxRows pick one of six queries; for example FillMethod "FillByTestID" with startRow 20 and
    ''' maxRows 10 runs FillPageByTestID(dataSet, FillByTestIDTestID, 20, 10).
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.aSpoolTestsDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaSpoolTestsDataAdapter()
        Select Case FillMethod
            Case "FillBySpoolID"
                If maxRows < 0 Then
                    adapter.FillBySpoolID(dataSet, FillBySpoolIDSpoolID)
                Else
                    adapter.FillPageBySpoolID(dataSet, FillBySpoolIDSpoolID, startRow, maxRows)
                End If
            Case "FillByTestID"
                If maxRows < 0 Then
                    adapter.FillByTestID(dataSet, FillByTestIDTestID)
                Else
                    adapter.FillPageByTestID(dataSet, FillByTestIDTestID, startRow, maxRows)
                End If
            ' FillMethod values that match neither name land here and load the records unfiltered.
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

Namespace Controls
''' <summary>
''' The aWelds records: all of them, or for FillMethod "FillByWeldTypeID", "FillBySpoolID" those
''' with the key held in the FillBy property of that method.
''' </summary>
Public Class aWeldsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Key passed to the "FillByWeldTypeID" queries only.
    ''' </summary>
    Public Property FillByWeldTypeIDWeldTypeID() As Long
    ''' <summary>
    ''' Key passed to the "FillBySpoolID" queries only; the two keys are never applied together.
    ''' </summary>
    Public Property FillBySpoolIDSpoolID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aWeldsDataSet()
    End Function

    ''' <summary>
    ''' FillMethod selects the query family and maxRows selects its form. FillMethod "FillBySpoolID"
    ''' with maxRows -1 runs FillBySpoolID(dataSet, FillBySpoolIDSpoolID) and loads every match,
    ''' while maxRows 30 with startRow 60 runs FillPageBySpoolID(dataSet, FillBySpoolIDSpoolID, 60,
    ''' 30).
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.aWeldsDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaWeldsDataAdapter()
        Select Case FillMethod
            Case "FillByWeldTypeID"
                If maxRows < 0 Then
                    adapter.FillByWeldTypeID(dataSet, FillByWeldTypeIDWeldTypeID)
                Else
                    adapter.FillPageByWeldTypeID(dataSet, FillByWeldTypeIDWeldTypeID, startRow, maxRows)
                End If
            Case "FillBySpoolID"
                If maxRows < 0 Then
                    adapter.FillBySpoolID(dataSet, FillBySpoolIDSpoolID)
                Else
                    adapter.FillPageBySpoolID(dataSet, FillBySpoolIDSpoolID, startRow, maxRows)
                End If
            ' Any other FillMethod value falls back to the unfiltered queries and ignores both
            ' keys.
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

Namespace Controls
''' <summary>
''' The aJobParts records: all of them, or for FillMethod "FillByJobID", "FillByPartID" those with
''' the key held in the FillBy property of that method.
''' </summary>
Public Class aJobPartsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Read only under FillMethod "FillByJobID".
    ''' </summary>
    Public Property FillByJobIDJobID() As Long
    ''' <summary>
    ''' Read only under FillMethod "FillByPartID"; setting it has no effect while another FillMethod
    ''' is active.
    ''' </summary>
    Public Property FillByPartIDPartID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aJobPartsDataSet()
    End Function

    ''' <summary>
    ''' Every branch makes the same two-level choice: FillMethod picks the key, then a maxRows below
    ''' 0 loads all matching rows, while 0 or above requests the page that starts at startRow.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.aJobPartsDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaJobPartsDataAdapter()
        ' A FillMethod outside the two names here, or an empty one, gives an unfiltered load.
        Select Case FillMethod
            Case "FillByJobID"
                If maxRows < 0 Then
                    ' For example, maxRows -1 with FillByJobIDJobID 15 gives FillByJobID(dataSet,
                    ' 15); startRow is not passed.
                    adapter.FillByJobID(dataSet, FillByJobIDJobID)
                Else
                    adapter.FillPageByJobID(dataSet, FillByJobIDJobID, startRow, maxRows)
                End If
            Case "FillByPartID"
                If maxRows < 0 Then
                    adapter.FillByPartID(dataSet, FillByPartIDPartID)
                Else
                    adapter.FillPageByPartID(dataSet, FillByPartIDPartID, startRow, maxRows)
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

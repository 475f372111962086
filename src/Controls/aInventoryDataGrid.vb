Namespace Controls
''' <summary>
''' The aInventory records: all of them, or for FillMethod "FillByLocationID", "FillByPartID" those
''' with the key held in the FillBy property of that method.
''' </summary>
Public Class aInventoryDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Location key for FillMethod "FillByLocationID"; it is not read under any other FillMethod.
    ''' </summary>
    Public Property FillByLocationIDLocationID() As Long
    ''' <summary>
    ''' Part key for FillMethod "FillByPartID"; an unset value of 0 is passed through unchanged.
    ''' </summary>
    Public Property FillByPartIDPartID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aInventoryDataSet()
    End Function

    ''' <summary>
    ''' Chooses among an unfiltered load, a by-location load and a by-part load. Each has an
    ''' all-rows form when maxRows is negative and a paged form otherwise, and only the paged form
    ''' uses startRow.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.aInventoryDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaInventoryDataAdapter()
        ' Only an exact match with one of the strings below selects a filter; any other value
        ' reaches Case Else.
        Select Case FillMethod
            Case "FillByLocationID"
                If maxRows < 0 Then
                    adapter.FillByLocationID(dataSet, FillByLocationIDLocationID)
                Else
                    adapter.FillPageByLocationID(dataSet, FillByLocationIDLocationID, startRow, maxRows)
                End If
            Case "FillByPartID"
                If maxRows < 0 Then
                    adapter.FillByPartID(dataSet, FillByPartIDPartID)
                Else
                    ' For example, FillByPartIDPartID 7 with startRow 0 and maxRows 25 gives
                    ' FillPageByPartID(dataSet, 7, 0, 25).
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

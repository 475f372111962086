Namespace Controls
''' <summary>
''' The aWeldTests records: all of them, or for FillMethod "FillByWeldID" those with the key held in
''' the FillBy property of that method.
''' </summary>
Public Class aWeldTestsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property FillByWeldIDWeldID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aWeldTestsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.aWeldTestsDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaWeldTestsDataAdapter()
        Select Case FillMethod
            Case "FillByWeldID"
                If maxRows < 0 Then
                    adapter.FillByWeldID(dataSet, FillByWeldIDWeldID)
                Else
                    adapter.FillPageByWeldID(dataSet, FillByWeldIDWeldID, startRow, maxRows)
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

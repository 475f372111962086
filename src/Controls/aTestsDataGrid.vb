Namespace Controls
''' <summary>
''' The aTests records: all of them, or for FillMethod "FillByTestTypeID" those with the key held in
''' the FillBy property of that method.
''' </summary>
Public Class aTestsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property FillByTestTypeIDTestTypeID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aTestsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.aTestsDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaTestsDataAdapter()
        Select Case FillMethod
            Case "FillByTestTypeID"
                If maxRows < 0 Then
                    adapter.FillByTestTypeID(dataSet, FillByTestTypeIDTestTypeID)
                Else
                    adapter.FillPageByTestTypeID(dataSet, FillByTestTypeIDTestTypeID, startRow, maxRows)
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

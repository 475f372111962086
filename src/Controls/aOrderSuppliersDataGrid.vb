Namespace Controls
''' <summary>
''' The aOrderSuppliers records: all of them, or for FillMethod "FillByOrderID" those with the key
''' held in the FillBy property of that method.
''' </summary>
Public Class aOrderSuppliersDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property FillByOrderIDOrderID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aOrderSuppliersDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.aOrderSuppliersDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaOrderSuppliersDataAdapter()
        Select Case FillMethod
            Case "FillByOrderID"
                If maxRows < 0 Then
                    adapter.FillByOrderID(dataSet, FillByOrderIDOrderID)
                Else
                    adapter.FillPageByOrderID(dataSet, FillByOrderIDOrderID, startRow, maxRows)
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

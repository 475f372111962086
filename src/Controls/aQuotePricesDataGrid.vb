Namespace Controls
''' <summary>
''' The aQuotePrices records: all of them, or for FillMethod "FillByJobID" those with the key held
''' in the FillBy property of that method.
''' </summary>
Public Class aQuotePricesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property FillByJobIDJobID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.aQuotePricesDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.aQuotePricesDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetaQuotePricesDataAdapter()
        Select Case FillMethod
            Case "FillByJobID"
                If maxRows < 0 Then
                    adapter.FillByJobID(dataSet, FillByJobIDJobID)
                Else
                    adapter.FillPageByJobID(dataSet, FillByJobIDJobID, startRow, maxRows)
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

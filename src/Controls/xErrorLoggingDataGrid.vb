Namespace Controls
''' <summary>
''' The xErrorLogging records: all of them, or for FillMethod "FillByUserID" those with the key held
''' in the FillBy property of that method.
''' </summary>
Public Class xErrorLoggingDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property FillByUserIDUserID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.xErrorLoggingDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim adapter As ValtatiaGeneric.xErrorLoggingDataAdapter = ValtatiaGeneric.DataAdapterFactory.GetxErrorLoggingDataAdapter()
        Select Case FillMethod
            Case "FillByUserID"
                If maxRows < 0 Then
                    adapter.FillByUserID(dataSet, FillByUserIDUserID)
                Else
                    adapter.FillPageByUserID(dataSet, FillByUserIDUserID, startRow, maxRows)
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

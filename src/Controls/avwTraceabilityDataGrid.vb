Namespace Controls
''' <summary>
''' The rows of the avwTraceability data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwTraceabilityDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngJobID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwTraceabilityDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwTraceabilityDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwTraceabilityDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngJobID)
        Else
            provider.FillPage(dataSet, ParameterlngJobID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

Namespace Controls
''' <summary>
''' The rows of the avwJobDetails data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwJobDetailsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngJobID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwJobDetailsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwJobDetailsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwJobDetailsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngJobID)
        Else
            provider.FillPage(dataSet, ParameterlngJobID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

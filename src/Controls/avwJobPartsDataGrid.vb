Namespace Controls
''' <summary>
''' The rows of the avwJobParts data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwJobPartsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngJobID() As Long
    Public Property ParameterlngPartID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwJobPartsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwJobPartsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwJobPartsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngJobID, ParameterlngPartID)
        Else
            provider.FillPage(dataSet, ParameterlngJobID, ParameterlngPartID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

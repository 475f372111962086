Namespace Controls
''' <summary>
''' The rows of the avwOrderParts data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwOrderPartsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngOrderID() As Long
    Public Property ParameterlngPartID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwOrderPartsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwOrderPartsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwOrderPartsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngOrderID, ParameterlngPartID)
        Else
            provider.FillPage(dataSet, ParameterlngOrderID, ParameterlngPartID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

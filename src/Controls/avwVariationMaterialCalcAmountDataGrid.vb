Namespace Controls
''' <summary>
''' The rows of the avwVariationMaterialCalcAmount data provider for the Parameter values (an empty
''' value filters nothing).
''' </summary>
Public Class avwVariationMaterialCalcAmountDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterintID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwVariationMaterialCalcAmountDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwVariationMaterialCalcAmountDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwVariationMaterialCalcAmountDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterintID)
        Else
            provider.FillPage(dataSet, ParameterintID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

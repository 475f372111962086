Namespace Controls
''' <summary>
''' The rows of the avwVariationMaterials data provider for the Parameter values (an empty value
''' filters nothing).
''' </summary>
Public Class avwVariationMaterialsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterintJobID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwVariationMaterialsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwVariationMaterialsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwVariationMaterialsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterintJobID)
        Else
            provider.FillPage(dataSet, ParameterintJobID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

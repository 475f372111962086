Namespace Controls
''' <summary>
''' The rows of the avwMaterials data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwMaterialsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrMaterial() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwMaterialsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwMaterialsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwMaterialsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrMaterial)
        Else
            provider.FillPage(dataSet, ParameterstrMaterial, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

Namespace Controls
''' <summary>
''' The rows of the avwPartCategories data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwPartCategoriesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrDescription() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwPartCategoriesDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwPartCategoriesDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwPartCategoriesDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrDescription)
        Else
            provider.FillPage(dataSet, ParameterstrDescription, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

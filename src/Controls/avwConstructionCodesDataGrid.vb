Namespace Controls
''' <summary>
''' The rows of the avwConstructionCodes data provider for the Parameter values (an empty value
''' filters nothing).
''' </summary>
Public Class avwConstructionCodesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrDescription() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwConstructionCodesDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwConstructionCodesDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwConstructionCodesDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrDescription)
        Else
            provider.FillPage(dataSet, ParameterstrDescription, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

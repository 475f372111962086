Namespace Controls
''' <summary>
''' The rows of the vwCountries data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwCountriesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrCode() As String = ""
    Public Property ParameterstrName() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwCountriesDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwCountriesDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwCountriesDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrCode, ParameterstrName)
        Else
            provider.FillPage(dataSet, ParameterstrCode, ParameterstrName, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

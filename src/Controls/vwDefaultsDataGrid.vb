Namespace Controls
''' <summary>
''' The rows of the vwDefaults data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwDefaultsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrKey() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwDefaultsDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwDefaultsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwDefaultsDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrKey)
        Else
            provider.FillPage(dataSet, ParameterstrKey, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

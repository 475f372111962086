Namespace Controls
''' <summary>
''' The rows of the vwSalute data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwSaluteDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrSalute() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwSaluteDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwSaluteDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwSaluteDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrSalute)
        Else
            provider.FillPage(dataSet, ParameterstrSalute, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

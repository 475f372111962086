Namespace Controls
''' <summary>
''' The rows of the vwStates data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwStatesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrName() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwStatesDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwStatesDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwStatesDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrName)
        Else
            provider.FillPage(dataSet, ParameterstrName, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

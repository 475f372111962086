Namespace Controls
''' <summary>
''' The rows of the vwStatus data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwStatusDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrStatus() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwStatusDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwStatusDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwStatusDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrStatus)
        Else
            provider.FillPage(dataSet, ParameterstrStatus, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

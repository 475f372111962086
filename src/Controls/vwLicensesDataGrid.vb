Namespace Controls
''' <summary>
''' The rows of the vwLicenses data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwLicensesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrKey() As String = ""
    Public Property ParameterstrValue() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwLicensesDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwLicensesDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwLicensesDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrKey, ParameterstrValue)
        Else
            provider.FillPage(dataSet, ParameterstrKey, ParameterstrValue, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

Namespace Controls
''' <summary>
''' The rows of the vwPostcodes data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwPostcodesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrPostcodeNumber() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwPostcodesDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwPostcodesDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwPostcodesDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrPostcodeNumber)
        Else
            provider.FillPage(dataSet, ParameterstrPostcodeNumber, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

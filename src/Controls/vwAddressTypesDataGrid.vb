Namespace Controls
''' <summary>
''' The rows of the vwAddressTypes data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwAddressTypesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrAddressType() As String = ""
    ''' <summary>
    ''' Defaults to False, so leaving it unset still sends False to the provider.
    ''' </summary>
    Public Property ParameterblnIsActive() As Boolean

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwAddressTypesDataSet()
    End Function

    ''' <summary>
    ''' The address type and active flag are read each time a fill runs, and the provider is held
    ''' only in a local for that fill.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwAddressTypesDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwAddressTypesDataProvider()
        ' A maxRows of -1 loads all rows, while a maxRows of 50 pages from startRow.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrAddressType, ParameterblnIsActive)
        Else
            provider.FillPage(dataSet, ParameterstrAddressType, ParameterblnIsActive, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

Namespace Controls
''' <summary>
''' The rows of the vwConfigurations data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwConfigurationsDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Each of the three filters starts as an empty string, so none of them is Nothing when passed
    ''' to the provider.
    ''' </summary>
    Public Property ParameterstrKey() As String = ""
    Public Property ParameterstrPC() As String = ""
    Public Property ParameterstrValue() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwConfigurationsDataSet()
    End Function

    ''' <summary>
    ''' Any negative maxRows, for example -1, takes the Fill branch; 0 or more goes to FillPage with
    ''' startRow and maxRows as given.
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwConfigurationsDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwConfigurationsDataProvider()
        If maxRows < 0 Then
            ' Arguments are positional, so key, PC and value must stay in this order in both
            ' calls.
            provider.Fill(dataSet, ParameterstrKey, ParameterstrPC, ParameterstrValue)
        Else
            provider.FillPage(dataSet, ParameterstrKey, ParameterstrPC, ParameterstrValue, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

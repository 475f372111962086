Namespace Controls
''' <summary>
''' The rows of the vwCompanyTypes data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwCompanyTypesDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Passed first to the provider on each fill; it starts as an empty string rather than Nothing.
    ''' </summary>
    Public Property ParameterstrCompanyType() As String = ""
    ''' <summary>
    ''' Defaults to False. A Boolean has no empty value, so whatever it holds is passed on every
    ''' fill.
    ''' </summary>
    Public Property ParameterblnShow() As Boolean

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwCompanyTypesDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwCompanyTypesDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwCompanyTypesDataProvider()
        If maxRows < 0 Then
            ' A negative maxRows loads all matching rows in one call, and startRow is not used.
            provider.Fill(dataSet, ParameterstrCompanyType, ParameterblnShow)
        Else
            provider.FillPage(dataSet, ParameterstrCompanyType, ParameterblnShow, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

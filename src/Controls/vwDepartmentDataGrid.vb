Namespace Controls
''' <summary>
''' The rows of the vwDepartment data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class vwDepartmentDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterstrCode() As String = ""
    Public Property ParameterstrName() As String = ""
    ''' <summary>
    ''' Defaults to False. Unlike the two string filters it has no empty value, so its current value
    ''' always reaches the provider.
    ''' </summary>
    Public Property ParameterblnIsActive() As Boolean

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.vwDepartmentDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.vwDepartmentDataProvider = ValtatiaGeneric.DataAdapterFactory.GetvwDepartmentDataProvider()
        ' A negative maxRows selects the unpaged Fill, which never receives startRow.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrCode, ParameterstrName, ParameterblnIsActive)
        Else
            ' When zero or more rows are requested, the same three filters go in the same order,
            ' followed by startRow and maxRows.
            provider.FillPage(dataSet, ParameterstrCode, ParameterstrName, ParameterblnIsActive, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

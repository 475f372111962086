Namespace Controls
''' <summary>
''' The rows of the avwChargeType data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwChargeTypeDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Passed first to both provider calls.
    ''' </summary>
    Public Property ParameterstrDescription() As String = ""
    ''' <summary>
    ''' Passed second, after ParameterstrDescription; both calls keep this order.
    ''' </summary>
    Public Property ParameterstrCategory() As String = ""

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwChargeTypeDataSet()
    End Function

    ''' <summary>
    ''' Both parameters go to the provider on every fill; only a negative maxRows skips paging,
    ''' otherwise startRow and maxRows follow the parameters, as in FillPage(dataSet,
    ''' ParameterstrDescription, ParameterstrCategory, 0, 20).
    ''' </summary>
    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwChargeTypeDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwChargeTypeDataProvider()
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterstrDescription, ParameterstrCategory)
        Else
            provider.FillPage(dataSet, ParameterstrDescription, ParameterstrCategory, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

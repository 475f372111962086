Namespace Controls
''' <summary>
''' The rows of the avwVariationSummaryGetID data provider for the Parameter values (an empty value
''' filters nothing).
''' </summary>
Public Class avwVariationSummaryGetIDDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngJobID() As Long
    Public Property ParameterlngTypeID() As Long
    ''' <summary>
    ''' Integer, while the two ID parameters are Long; all three start at zero when unset and go to
    ''' the provider in this order.
    ''' </summary>
    Public Property ParameterlintVarNumber() As Integer

    ''' <summary>
    ''' A new typed data set on each call.
    ''' </summary>
    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwVariationSummaryGetIDDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwVariationSummaryGetIDDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwVariationSummaryGetIDDataProvider()
        ' With maxRows below zero, say -1, the unpaged Fill receives the three parameters;
        ' otherwise FillPage receives them followed by startRow and maxRows.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngJobID, ParameterlngTypeID, ParameterlintVarNumber)
        Else
            provider.FillPage(dataSet, ParameterlngJobID, ParameterlngTypeID, ParameterlintVarNumber, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

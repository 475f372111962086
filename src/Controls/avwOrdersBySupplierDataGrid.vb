Namespace Controls
''' <summary>
''' The rows of the avwOrdersBySupplier data provider for the Parameter values (an empty value
''' filters nothing).
''' </summary>
Public Class avwOrdersBySupplierDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    Public Property ParameterlngSupplierID() As Long
    ''' <summary>
    ''' Defaults to False, so unless it is set the provider receives False alongside the supplier
    ''' ID, which defaults to 0.
    ''' </summary>
    Public Property ParameterblnComplete() As Boolean

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwOrdersBySupplierDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwOrdersBySupplierDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwOrdersBySupplierDataProvider()
        ' A negative maxRows means an unpaged Fill; any non-negative maxRows, for example startRow
        ' 0 with maxRows 50, calls FillPage(dataSet, supplier ID, complete flag, 0, 50).
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngSupplierID, ParameterblnComplete)
        Else
            provider.FillPage(dataSet, ParameterlngSupplierID, ParameterblnComplete, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

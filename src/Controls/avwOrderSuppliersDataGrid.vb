Namespace Controls
''' <summary>
''' The rows of the avwOrderSuppliers data provider for the Parameter values (an empty value filters
''' nothing).
''' </summary>
Public Class avwOrderSuppliersDataGrid
    Inherits Deklarit.Controls.DeklaritDataGrid

    ''' <summary>
    ''' Unset IDs stay 0 and are passed to the provider as 0, with the order ID before the supplier
    ''' ID.
    ''' </summary>
    Public Property ParameterlngOrderID() As Long
    Public Property ParameterlngSupplierID() As Long

    Protected Overrides Function CreateDataSet() As DataSet
        Return New ValtatiaGeneric.avwOrderSuppliersDataSet()
    End Function

    Protected Overrides Sub FillDataSet(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer)
        Dim provider As ValtatiaGeneric.avwOrderSuppliersDataProvider = ValtatiaGeneric.DataAdapterFactory.GetavwOrderSuppliersDataProvider()
        ' The sign of maxRows decides the call: -1 uses Fill with the two IDs only, while 0 or 25
        ' uses FillPage, which also takes startRow and maxRows.
        If maxRows < 0 Then
            provider.Fill(dataSet, ParameterlngOrderID, ParameterlngSupplierID)
        Else
            provider.FillPage(dataSet, ParameterlngOrderID, ParameterlngSupplierID, startRow, maxRows)
        End If
    End Sub
End Class
End Namespace

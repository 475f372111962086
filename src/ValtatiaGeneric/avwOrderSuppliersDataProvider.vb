Imports System.Data

''' <summary>Reads the view avwOrderSuppliers: the suppliers of an order.</summary>
Public Class avwOrderSuppliersDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' The second filter is OrderSuppliersSupplierID, not SupplierID; the lngSupplierID
        ' argument of every method fills it, after lngOrderID.
        MyBase.New(New avwOrderSuppliersDataSet(), "avwOrderSuppliers", "OrderID", "OrderSuppliersSupplierID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngOrderID As Long, ByVal lngSupplierID As Long)
        ' Same call as FillPage with startRow 0 and maxRows -1.
        FillQuery(dataSet, 0, -1, lngOrderID, lngSupplierID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngOrderID As Long, ByVal lngSupplierID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' FillPage(ds, 8, 2, 0, 10) becomes FillQuery(ds, 0, 10, 8, 2).
        FillQuery(dataSet, startRow, maxRows, lngOrderID, lngSupplierID)
    End Sub

    Public Function GetRecordCount(ByVal lngOrderID As Long, ByVal lngSupplierID As Long) As Integer
        ' Counts with the same two IDs that Fill takes.
        Return CountQuery(lngOrderID, lngSupplierID)
    End Function

End Class

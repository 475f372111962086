Imports System.Data

''' <summary>
''' Reads the view avwOrdersBySupplier: the orders of a supplier, complete or all.
''' </summary>
Public Class avwOrdersBySupplierDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Two filters, OrderSupplierID then OrderComplete; each method passes the supplier ID
        ' first and the Boolean second.
        MyBase.New(New avwOrdersBySupplierDataSet(), "avwOrdersBySupplier", "OrderSupplierID", "OrderComplete")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngSupplierID As Long, ByVal blnComplete As Boolean)
        ' blnComplete is a plain Boolean, so every call supplies True or False for OrderComplete.
        FillQuery(dataSet, 0, -1, lngSupplierID, blnComplete)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngSupplierID As Long, ByVal blnComplete As Boolean, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' FillPage(ds, 6, True, 0, 15) becomes FillQuery(ds, 0, 15, 6, True).
        FillQuery(dataSet, startRow, maxRows, lngSupplierID, blnComplete)
    End Sub

    Public Function GetRecordCount(ByVal lngSupplierID As Long, ByVal blnComplete As Boolean) As Integer
        ' Counts with the same supplier ID and completion value that Fill takes.
        Return CountQuery(lngSupplierID, blnComplete)
    End Function

End Class

Imports System.Data

''' <summary>Reads and writes the aOrderParts records (see BusinessComponentDataAdapter).</summary>
Public Class aOrderPartsDataAdapter
    Inherits BusinessComponentDataAdapter

    ''' <summary>
    ''' The base class receives a fresh aOrderPartsDataSet; OrderID and PartID, the two filter
    ''' columns below, are both Long columns of its table.
    ''' </summary>
    Public Sub New()
        MyBase.New(New aOrderPartsDataSet(), "aOrderParts")
    End Sub

    ''' <summary>
    ''' Fills with every row for the order by passing 0 and -1 where the paged form passes startRow
    ''' and maxRows.
    ''' </summary>
    Public Sub FillByOrderID(ByVal dataSet As DataSet, ByVal orderID As Object)
        FillRows(dataSet, 0, -1, "OrderID", orderID)
    End Sub

    Public Sub FillPageByOrderID(ByVal dataSet As DataSet, ByVal orderID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "OrderID", orderID)
    End Sub

    Public Function GetRecordCountByOrderID(ByVal orderID As Object) As Integer
        Return CountRows("OrderID", orderID)
    End Function

    Public Sub FillByPartID(ByVal dataSet As DataSet, ByVal partID As Object)
        FillRows(dataSet, 0, -1, "PartID", partID)
    End Sub

    Public Sub FillPageByPartID(ByVal dataSet As DataSet, ByVal partID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "PartID", partID)
    End Sub

    ''' <summary>
    ''' Counts through the base class with the same column and key pair FillByPartID uses, so a
    ''' count and a fill with one key cover the same filter.
    ''' </summary>
    Public Function GetRecordCountByPartID(ByVal partID As Object) As Integer
        Return CountRows("PartID", partID)
    End Function

End Class

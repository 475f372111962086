Imports System.Data

''' <summary>Reads and writes the aReceivedOrder records (see BusinessComponentDataAdapter).</summary>
Public Class aReceivedOrderDataAdapter
    Inherits BusinessComponentDataAdapter

    ''' <summary>
    ''' Uses a new aReceivedOrderDataSet for each adapter, with the table name "aReceivedOrder"
    ''' matching the table constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New(New aReceivedOrderDataSet(), "aReceivedOrder")
    End Sub

    ''' <summary>
    ''' Fills every row whose OrderID equals orderID, using start 0 and maximum -1.
    ''' </summary>
    Public Sub FillByOrderID(ByVal dataSet As DataSet, ByVal orderID As Object)
        FillRows(dataSet, 0, -1, "OrderID", orderID)
    End Sub

    ''' <summary>
    ''' Same filter as FillByOrderID, with the caller's startRow and maxRows.
    ''' </summary>
    Public Sub FillPageByOrderID(ByVal dataSet As DataSet, ByVal orderID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillRows(dataSet, startRow, maxRows, "OrderID", orderID)
    End Sub

    ''' <summary>
    ''' Counts with the same "OrderID" filter.
    ''' </summary>
    Public Function GetRecordCountByOrderID(ByVal orderID As Object) As Integer
        Return CountRows("OrderID", orderID)
    End Function

End Class

Imports System.Data

''' <summary>
''' Reads the view avwOrderParts: the parts of an order with the quantities ordered, received and on
''' back order.
''' </summary>
Public Class avwOrderPartsDataProvider
    Inherits DataProviderBase

    Public Sub New()
        MyBase.New(New avwOrderPartsDataSet(), "avwOrderParts", "OrderID", "PartID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal lngOrderID As Long, ByVal lngPartID As Long)
        FillQuery(dataSet, 0, -1, lngOrderID, lngPartID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal lngOrderID As Long, ByVal lngPartID As Long, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, lngOrderID, lngPartID)
    End Sub

    Public Function GetRecordCount(ByVal lngOrderID As Long, ByVal lngPartID As Long) As Integer
        Return CountQuery(lngOrderID, lngPartID)
    End Function

End Class

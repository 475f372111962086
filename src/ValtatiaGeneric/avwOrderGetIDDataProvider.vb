Imports System.Data

''' <summary>
''' Reads the view avwOrderGetID: the ID of the order with this number and description.
''' </summary>
Public Class avwOrderGetIDDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Two filters, OrderNumber then OrderDescription; unlike the avwOrders provider, neither
        ' name carries ILIKE.
        MyBase.New(New avwOrderGetIDDataSet(), "avwOrderGetID", "OrderNumber", "OrderDescription")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strNumber As String, ByVal strDescription As String)
        ' Same call as FillPage with startRow 0 and maxRows -1; the number comes before the
        ' description.
        FillQuery(dataSet, 0, -1, strNumber, strDescription)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strNumber As String, ByVal strDescription As String, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' The paging pair goes before the two strings.
        FillQuery(dataSet, startRow, maxRows, strNumber, strDescription)
    End Sub

    Public Function GetRecordCount(ByVal strNumber As String, ByVal strDescription As String) As Integer
        ' Counts with the same two strings; the set this provider fills has only an OrderID
        ' column.
        Return CountQuery(strNumber, strDescription)
    End Function

End Class

Imports System.Data

''' <summary>
''' Reads the view avwOrders: orders by number, description and whether they are complete.
''' </summary>
Public Class avwOrdersDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' Three filters: number and description carry ILIKE in their names, and OrderComplete
        ' carries no operator; the values passed below follow this order.
        MyBase.New(New avwOrdersDataSet(), "avwOrders", "OrderNumber ILIKE", "OrderDescription ILIKE", "OrderComplete")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal strNumber As String, ByVal strDescription As String, ByVal blnComplete As Boolean)
        ' Values go as String, String, Boolean in filter order; blnComplete is never Nothing, so
        ' it always supplies True or False.
        FillQuery(dataSet, 0, -1, strNumber, strDescription, blnComplete)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal strNumber As String, ByVal strDescription As String, ByVal blnComplete As Boolean, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' The paging pair goes before the three filter values.
        FillQuery(dataSet, startRow, maxRows, strNumber, strDescription, blnComplete)
    End Sub

    Public Function GetRecordCount(ByVal strNumber As String, ByVal strDescription As String, ByVal blnComplete As Boolean) As Integer
        ' Counts with the same three values that Fill takes.
        Return CountQuery(strNumber, strDescription, blnComplete)
    End Function

End Class

Imports System.Data

''' <summary>Reads and writes the aOrders records (see BusinessComponentDataAdapter).</summary>
Public Class aOrdersDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aOrdersDataSet(), "aOrders")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal orderID As Object)
        FillRows(dataSet, 0, -1, "OrderID", orderID)
    End Sub

End Class

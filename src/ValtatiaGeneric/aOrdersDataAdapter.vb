Imports System.Data

''' <summary>Reads and writes the aOrders records (see BusinessComponentDataAdapter).</summary>
Public Class aOrdersDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aOrdersDataSet(), "aOrders")
    End Sub

End Class

Imports System.Data

''' <summary>Reads and writes the aInvoices records (see BusinessComponentDataAdapter).</summary>
Public Class aInvoicesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aInvoicesDataSet(), "aInvoices")
    End Sub

End Class

Imports System.Data

''' <summary>Reads and writes the aInvoices records (see BusinessComponentDataAdapter).</summary>
Public Class aInvoicesDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New aInvoicesDataSet(), "aInvoices")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal invoiceID As Object)
        FillRows(dataSet, 0, -1, "InvoiceID", invoiceID)
    End Sub

End Class

Imports System.Data

''' <summary>The aInvoices records (Invoices).</summary>
Public Class aInvoicesDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aInvoicesDataSet")
        ' Adds the table that the aInvoices property looks up by name.
        Tables.Add(New aInvoicesDataTable())
    End Sub

    Public ReadOnly Property aInvoices() As aInvoicesDataTable
        Get
            ' Works only while "aInvoices" matches the table's base-constructor argument and the
            ' adapter's table name.
            Return CType(Tables("aInvoices"), aInvoicesDataTable)
        End Get
    End Property

    Public Class aInvoicesDataTable
        Inherits TypedDataTable(Of aInvoicesRow)

        Public Sub New()
            MyBase.New("aInvoices")
            ' InvoiceID is the AutoNumber key. aJobParts stores a Long JobPartInvoiceID column.
            AutoNumber("InvoiceID")
            ' The table's only other column, a String with 250 as its third argument.
            AddColumn("InvoiceDescription", GetType(String), 250)
        End Sub
    End Class

    Public Class aInvoicesRow
        Inherits DataRow

        ''' <summary>
        ''' Friend constructor taking the DataRowBuilder from the owning table.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

Imports System.Data

''' <summary>The aJobParts records (Job Parts).</summary>
Public Class aJobPartsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aJobPartsDataSet")
        ' Adds the table that the aJobParts property later finds by name.
        Tables.Add(New aJobPartsDataTable())
    End Sub

    Public ReadOnly Property aJobParts() As aJobPartsDataTable
        Get
            ' Depends on "aJobParts" matching the table's constructor argument.
            Return CType(Tables("aJobParts"), aJobPartsDataTable)
        End Get
    End Property

    Public Class aJobPartsDataTable
        Inherits TypedDataTable(Of aJobPartsRow)

        Public Sub New()
            MyBase.New("aJobParts")
            AutoNumber("JobPartID")
            ' PartID and JobID are the two Long columns that aJobPartsDataAdapter filters and
            ' counts on.
            AddColumn("PartID", GetType(Long))
            AddColumn("JobID", GetType(Long))
            ' Each String column in this table passes 250 as a third argument.
            AddColumn("JobPartHeatNumber", GetType(String), 250)
            AddColumn("JobPartHeatCertificate", GetType(String), 250)
            AddColumn("JobPartCertificateIndex", GetType(String), 250)
            AddColumn("JobPartBatchNumber", GetType(String), 250)
            ' The Boolean flags here (received, cancelled, store, ordered, invoiced,
            ' client-supplied) are separate columns. This definition links none of them to
            ' another.
            AddColumn("JobPartIsReceived", GetType(Boolean))
            AddColumn("JobPartIsCancelled", GetType(Boolean))
            AddColumn("JobPartDispatchNumber", GetType(String), 250)
            AddColumn("JobPartIsStore", GetType(Boolean))
            ' Five numbered Long columns of the same kind. A row therefore has room for exactly
            ' five of these values, and a sixth would need a new column.
            AddColumn("JobPartWeld1", GetType(Long))
            AddColumn("JobPartWeld2", GetType(Long))
            AddColumn("JobPartWeld3", GetType(Long))
            AddColumn("JobPartWeld4", GetType(Long))
            AddColumn("JobPartWeld5", GetType(Long))
            AddColumn("JobPartIsOrdered", GetType(Boolean))
            AddColumn("JobPartIsInvoiced", GetType(Boolean))
            ' A Decimal, so lengths with fractions such as 1.25 fit.
            AddColumn("JobPartLength", GetType(Decimal))
            AddColumn("JobPartIsClientSupplied", GetType(Boolean))
            ' The spool, order and invoice IDs are Long columns. The adapter offers no fill or
            ' count method for them.
            AddColumn("JobPartSpoolID", GetType(Long))
            AddColumn("JobPartOrderID", GetType(Long))
            ' A Long matching the type of the InvoiceID column in aInvoices.
            AddColumn("JobPartInvoiceID", GetType(Long))
        End Sub
    End Class

    Public Class aJobPartsRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so rows can be built only inside this assembly, from the table's DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

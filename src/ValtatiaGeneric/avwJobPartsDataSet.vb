Imports System.Data

''' <summary>The rows of the avwJobParts data provider: the parts of a job.</summary>
Public Class avwJobPartsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwJobPartsDataSet")
        Tables.Add(New avwJobPartsDataTable())
    End Sub

    Public ReadOnly Property avwJobParts() As avwJobPartsDataTable
        Get
            ' Returns Nothing if this key and the name in the table constructor differ.
            Return CType(Tables("avwJobParts"), avwJobPartsDataTable)
        End Get
    End Property

    Public Class avwJobPartsDataTable
        Inherits TypedDataTable(Of avwJobPartsRow)

        Public Sub New()
            MyBase.New("avwJobParts")
            ' JobPartID identifies the row; the JobID and PartID that the provider filters on are
            ' not columns of this table.
            AddColumn("JobPartID", GetType(Long))
            AddColumn("PartNumber", GetType(String))
            AddColumn("PartName", GetType(String))
            AddColumn("PartDescription", GetType(String))
            ' Length is Decimal; the five weld columns that follow are each a separate Long
            ' column, numbered 1 to 5.
            AddColumn("JobPartLength", GetType(Decimal))
            AddColumn("JobPartWeld1", GetType(Long))
            AddColumn("JobPartWeld2", GetType(Long))
            AddColumn("JobPartWeld3", GetType(Long))
            AddColumn("JobPartWeld4", GetType(Long))
            AddColumn("JobPartWeld5", GetType(Long))
            ' The heat certificate and batch number are held as String.
            AddColumn("JobPartHeatCertificate", GetType(String))
            AddColumn("JobPartBatchNumber", GetType(String))
        End Sub
    End Class

    Public Class avwJobPartsRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so rows are created only through the table, which supplies the DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

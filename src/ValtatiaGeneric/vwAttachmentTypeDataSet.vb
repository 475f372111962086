Imports System.Data

''' <summary>
''' The rows of the vwAttachmentType data provider: attachment types by description, active ones or
''' all.
''' </summary>
Public Class vwAttachmentTypeDataSet
    Inherits DataSet

    Public Sub New()
        ' This is the DataSet's own name. The table inside is looked up by its own name,
        ' vwAttachmentType, not by this one.
        MyBase.New("vwAttachmentTypeDataSet")
        Tables.Add(New vwAttachmentTypeDataTable())
    End Sub

    Public ReadOnly Property vwAttachmentType() As vwAttachmentTypeDataTable
        Get
            ' The key must equal the name that the table constructor passes to its base.
            ' DataTableCollection returns Nothing for an unknown name, so this property would then
            ' return Nothing.
            Return CType(Tables("vwAttachmentType"), vwAttachmentTypeDataTable)
        End Get
    End Property

    Public Class vwAttachmentTypeDataTable
        Inherits TypedDataTable(Of vwAttachmentTypeRow)

        Public Sub New()
            MyBase.New("vwAttachmentType")
            AddColumn("AttachmentTypeID", GetType(Long))
            AddColumn("AttachmentTypeDescription", GetType(String))
        End Sub
    End Class

    Public Class vwAttachmentTypeRow
        Inherits DataRow

        ''' <summary>
        ''' Friend keeps row creation inside this assembly. DataRow has no public constructor and
        ''' takes its builder from the table that makes the row.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

Imports System.Data

''' <summary>
''' The rows of the sAttachment data provider: the attachments of a record, with their type.
''' </summary>
Public Class sAttachmentDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("sAttachmentDataSet")
        ' The data set holds this one table.
        Tables.Add(New sAttachmentDataTable())
    End Sub

    Public ReadOnly Property sAttachment() As sAttachmentDataTable
        Get
            ' Looks the table up by name. Keep it equal to the table's constructor name, or this
            ' returns Nothing.
            Return CType(Tables("sAttachment"), sAttachmentDataTable)
        End Get
    End Property

    Public Class sAttachmentDataTable
        Inherits TypedDataTable(Of sAttachmentRow)

        Public Sub New()
            MyBase.New("sAttachment")
            ' ForeignID, the provider's filter, is not a column here. The rows give only the
            ' attachment ID, file name and type.
            AddColumn("AttachmentID", GetType(Long))
            AddColumn("AttachmentFileName", GetType(String))
            ' The type comes as a description string, while vwAttachment carries AttachmentTypeID
            ' instead.
            AddColumn("AttachmentTypeDescription", GetType(String))
        End Sub
    End Class

    Public Class sAttachmentRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

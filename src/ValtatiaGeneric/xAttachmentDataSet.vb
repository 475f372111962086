Imports System.Data

''' <summary>The xAttachment records (Attachment).</summary>
Public Class xAttachmentDataSet
    Inherits DataSet

    ''' <summary>
    ''' One-table data set for xAttachment rows.
    ''' </summary>
    Public Sub New()
        MyBase.New("xAttachmentDataSet")
        Tables.Add(New xAttachmentDataTable())
    End Sub

    Public ReadOnly Property xAttachment() As xAttachmentDataTable
        Get
            ' Cast of the table found under the name xAttachment.
            Return CType(Tables("xAttachment"), xAttachmentDataTable)
        End Get
    End Property

    Public Class xAttachmentDataTable
        Inherits TypedDataTable(Of xAttachmentRow)

        Public Sub New()
            MyBase.New("xAttachment")
            ' AttachmentID is auto-numbered and so is absent from the AddColumn list.
            AutoNumber("AttachmentID")
            ' ForeignID is an Integer, while every other ID column added with AddColumn in these
            ' tables is Long. No adapter method filters by it.
            AddColumn("ForeignID", GetType(Integer))
            ' The file name column gets 250 as its third argument.
            AddColumn("AttachmentFileName", GetType(String), 250)
            AddColumn("AttachmentTypeID", GetType(Long))
        End Sub
    End Class

    Public Class xAttachmentRow
        Inherits DataRow

        ''' <summary>
        ''' Rows are built from a DataRowBuilder, only within this assembly.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

Imports System.Data

''' <summary>The rows of the vwAttachment data provider: an attachment.</summary>
Public Class vwAttachmentDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("vwAttachmentDataSet")
        ' One table, named like the view.
        Tables.Add(New vwAttachmentDataTable())
    End Sub

    Public ReadOnly Property vwAttachment() As vwAttachmentDataTable
        Get
            ' Fetches the table by name. A mismatch with the constructor's name makes this return
            ' Nothing.
            Return CType(Tables("vwAttachment"), vwAttachmentDataTable)
        End Get
    End Property

    Public Class vwAttachmentDataTable
        Inherits TypedDataTable(Of vwAttachmentRow)

        Public Sub New()
            MyBase.New("vwAttachment")
            AddColumn("AttachmentID", GetType(Long))
            ' ForeignID is Integer here, while the ID columns around it are Long. This matches the
            ' Integer taken by the sAttachment provider.
            AddColumn("ForeignID", GetType(Integer))
            ' The type comes as an ID, where sAttachment gives its description instead.
            AddColumn("AttachmentTypeID", GetType(Long))
            AddColumn("AttachmentFileName", GetType(String))
        End Sub
    End Class

    Public Class vwAttachmentRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

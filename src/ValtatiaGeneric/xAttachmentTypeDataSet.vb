Imports System.Data

''' <summary>The xAttachmentType records (Attachment Type).</summary>
Public Class xAttachmentTypeDataSet
    Inherits DataSet

    ''' <summary>
    ''' One-table data set. The property below looks up the table by the name set in the table
    ''' constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New("xAttachmentTypeDataSet")
        Tables.Add(New xAttachmentTypeDataTable())
    End Sub

    Public ReadOnly Property xAttachmentType() As xAttachmentTypeDataTable
        Get
            ' Returns Nothing if that name no longer matches.
            Return CType(Tables("xAttachmentType"), xAttachmentTypeDataTable)
        End Get
    End Property

    Public Class xAttachmentTypeDataTable
        Inherits TypedDataTable(Of xAttachmentTypeRow)

        Public Sub New()
            MyBase.New("xAttachmentType")
            ' AttachmentTypeID is auto-numbered. It is the column xAttachmentDataAdapter uses to
            ' filter xAttachment rows.
            AutoNumber("AttachmentTypeID")
            ' The description string gets 50 as its third argument.
            AddColumn("AttachmentTypeDescription", GetType(String), 50)
            ' Boolean active flag. Boolean columns take no third argument.
            AddColumn("AttachmentTypeIsActive", GetType(Boolean))
        End Sub
    End Class

    Public Class xAttachmentTypeRow
        Inherits DataRow

        ''' <summary>
        ''' DataRow offers only a protected constructor taking a DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class

Imports System.Data

''' <summary>Reads and writes the xAttachment records (see BusinessComponentDataAdapter).</summary>
Public Class xAttachmentDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        ' Pairs a new xAttachmentDataSet with the table name xAttachment.
        MyBase.New(New xAttachmentDataSet(), "xAttachment")
    End Sub

    Public Sub FillByAttachmentTypeID(ByVal dataSet As DataSet, ByVal attachmentTypeID As Object)
        ' Filters xAttachment on AttachmentTypeID, passing start row 0 and max rows -1 where
        ' FillPage passes a page.
        FillRows(dataSet, 0, -1, "AttachmentTypeID", attachmentTypeID)
    End Sub

    Public Sub FillPageByAttachmentTypeID(ByVal dataSet As DataSet, ByVal attachmentTypeID As Object, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Paging values go to FillRows as given.
        FillRows(dataSet, startRow, maxRows, "AttachmentTypeID", attachmentTypeID)
    End Sub

    Public Function GetRecordCountByAttachmentTypeID(ByVal attachmentTypeID As Object) As Integer
        ' Counts with the same column and value. The ID is typed Object and passed on unchanged.
        Return CountRows("AttachmentTypeID", attachmentTypeID)
    End Function

End Class

Imports System.Data

''' <summary>Reads the view sAttachment: the attachments of a record, with their type.</summary>
Public Class sAttachmentDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' ForeignID is the one filter column. Each method passes the Integer record ID there.
        MyBase.New(New sAttachmentDataSet(), "sAttachment", "ForeignID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal intForeignID As Integer)
        FillQuery(dataSet, 0, -1, intForeignID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal intForeignID As Integer, ByVal startRow As Integer, ByVal maxRows As Integer)
        ' Same filter as Fill and GetRecordCount, with startRow and maxRows choosing the page.
        FillQuery(dataSet, startRow, maxRows, intForeignID)
    End Sub

    Public Function GetRecordCount(ByVal intForeignID As Integer) As Integer
        Return CountQuery(intForeignID)
    End Function

End Class

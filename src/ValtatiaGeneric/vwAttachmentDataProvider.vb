Imports System.Data

''' <summary>Reads the view vwAttachment: an attachment.</summary>
Public Class vwAttachmentDataProvider
    Inherits DataProviderBase

    Public Sub New()
        ' AttachmentID is the only filter. Each method passes it as an Integer.
        MyBase.New(New vwAttachmentDataSet(), "vwAttachment", "AttachmentID")
    End Sub

    Public Sub Fill(ByVal dataSet As DataSet, ByVal intAttachmentID As Integer)
        FillQuery(dataSet, 0, -1, intAttachmentID)
    End Sub

    Public Sub FillPage(ByVal dataSet As DataSet, ByVal intAttachmentID As Integer, ByVal startRow As Integer, ByVal maxRows As Integer)
        FillQuery(dataSet, startRow, maxRows, intAttachmentID)
    End Sub

    Public Function GetRecordCount(ByVal intAttachmentID As Integer) As Integer
        ' Counts with the same attachment ID as Fill. FillPage adds only the row window.
        Return CountQuery(intAttachmentID)
    End Function

End Class

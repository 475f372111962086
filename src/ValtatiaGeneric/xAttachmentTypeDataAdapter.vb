Imports System.Data

''' <summary>Reads and writes the xAttachmentType records (see BusinessComponentDataAdapter).</summary>
Public Class xAttachmentTypeDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xAttachmentTypeDataSet(), "xAttachmentType")
    End Sub

    Public Overloads Sub Fill(ByVal dataSet As DataSet, ByVal attachmentTypeID As Object)
        FillRows(dataSet, 0, -1, "AttachmentTypeID", attachmentTypeID)
    End Sub

End Class

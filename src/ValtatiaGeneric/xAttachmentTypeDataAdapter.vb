Imports System.Data

''' <summary>Reads and writes the xAttachmentType records (see BusinessComponentDataAdapter).</summary>
Public Class xAttachmentTypeDataAdapter
    Inherits BusinessComponentDataAdapter

    Public Sub New()
        MyBase.New(New xAttachmentTypeDataSet(), "xAttachmentType")
    End Sub

End Class

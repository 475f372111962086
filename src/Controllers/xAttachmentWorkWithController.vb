Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xAttachmentWorkWithController
    Inherits WorkWithControllerBase(Of xAttachmentWorkItem, ValtatiaGeneric.xAttachmentDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ' Fills dataSet with the attachment keyed by the AttachmentID entry of row; if that entry
        ' is absent, the dictionary indexer throws KeyNotFoundException.
        ValtatiaGeneric.DataAdapterFactory.GetxAttachmentDataAdapter().Fill(dataSet, row("AttachmentID"))
    End Sub

End Class
End Namespace

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xAttachmentTypeWorkWithController
    Inherits WorkWithControllerBase(Of xAttachmentTypeWorkItem, ValtatiaGeneric.xAttachmentTypeDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetxAttachmentTypeDataAdapter().Fill(dataSet, row("AttachmentTypeID"))
    End Sub

#Region "xAttachment ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("xAttachment")> _
    Public Sub ShowxAttachment(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As xAttachmentWorkWithWorkItem = WorkItem.Parent.Items.Get(Of xAttachmentWorkWithWorkItem)("ValtatiaGeneric.xAttachmentFillByAttachmentTypeID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of xAttachmentWorkWithWorkItem)("ValtatiaGeneric.xAttachmentFillByAttachmentTypeID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByAttachmentTypeID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xStatusWorkWithController
    Inherits WorkWithControllerBase(Of xStatusWorkItem, ValtatiaGeneric.xStatusDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetxStatusDataAdapter().Fill(dataSet, row("StatusID"))
    End Sub

#Region "aJobs ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aJobs")> _
    Public Sub ShowaJobs(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aJobsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aJobsWorkWithWorkItem)("ValtatiaGeneric.aJobsFillByStatusID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aJobsWorkWithWorkItem)("ValtatiaGeneric.aJobsFillByStatusID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByStatusID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace

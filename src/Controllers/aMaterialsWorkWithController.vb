Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aMaterialsWorkWithController
    Inherits WorkWithControllerBase(Of aMaterialsWorkItem, ValtatiaGeneric.aMaterialsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaMaterialsDataAdapter().Fill(dataSet, row("MaterialID"))
    End Sub

#Region "aJobs ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aJobs")> _
    Public Sub ShowaJobs(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aJobsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aJobsWorkWithWorkItem)("ValtatiaGeneric.aJobsFillByMaterialID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aJobsWorkWithWorkItem)("ValtatiaGeneric.aJobsFillByMaterialID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByMaterialID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xSalutationWorkWithController
    Inherits WorkWithControllerBase(Of xSalutationWorkItem, ValtatiaGeneric.xSalutationDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetxSalutationDataAdapter().Fill(dataSet, row("SalutationID"))
    End Sub

#Region "xContacts ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("xContacts")> _
    Public Sub ShowxContacts(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As xContactsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of xContactsWorkWithWorkItem)("ValtatiaGeneric.xContactsFillBySalutationID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of xContactsWorkWithWorkItem)("ValtatiaGeneric.xContactsFillBySalutationID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillBySalutationID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xDepartmentWorkWithController
    Inherits WorkWithControllerBase(Of xDepartmentWorkItem, ValtatiaGeneric.xDepartmentDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetxDepartmentDataAdapter().Fill(dataSet, row("DepartmentID"))
    End Sub

#Region "xContacts ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("xContacts")> _
    Public Sub ShowxContacts(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As xContactsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of xContactsWorkWithWorkItem)("ValtatiaGeneric.xContactsFillByDepartmentID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of xContactsWorkWithWorkItem)("ValtatiaGeneric.xContactsFillByDepartmentID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByDepartmentID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace

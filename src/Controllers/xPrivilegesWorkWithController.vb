Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xPrivilegesWorkWithController
    Inherits WorkWithControllerBase(Of xPrivilegesWorkItem, ValtatiaGeneric.xPrivilegesDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetxPrivilegesDataAdapter().Fill(dataSet, row("PrivilegeID"))
    End Sub

#Region "xUsers ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("xUsers")> _
    Public Sub ShowxUsers(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As xUsersWorkWithWorkItem = WorkItem.Parent.Items.Get(Of xUsersWorkWithWorkItem)("ValtatiaGeneric.xUsersFillByPrivilegeID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of xUsersWorkWithWorkItem)("ValtatiaGeneric.xUsersFillByPrivilegeID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByPrivilegeID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace

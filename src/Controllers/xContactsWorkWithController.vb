Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class xContactsWorkWithController
    Inherits WorkWithControllerBase(Of xContactsWorkItem, ValtatiaGeneric.xContactsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetxContactsDataAdapter().Fill(dataSet, row("ContactID"))
    End Sub

#Region "aEmployeeProcedures ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aEmployeeProcedures")> _
    Public Sub ShowaEmployeeProcedures(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aEmployeeProceduresWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aEmployeeProceduresWorkWithWorkItem)("ValtatiaGeneric.aEmployeeProceduresFillByContactID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aEmployeeProceduresWorkWithWorkItem)("ValtatiaGeneric.aEmployeeProceduresFillByContactID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByContactID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace

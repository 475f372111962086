Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Work-with list controller for spools. Fill loads one spool by SpoolID, and two command handlers
''' open the current spool's spool tests or welds in the "main" workspace.
''' </summary>
Public Class aSpoolsWorkWithController
    Inherits WorkWithControllerBase(Of aSpoolsWorkItem, ValtatiaGeneric.aSpoolsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaSpoolsDataAdapter().Fill(dataSet, row("SpoolID"))
    End Sub

#Region "aSpoolTests ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aSpoolTests")> _
    Public Sub ShowaSpoolTests(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Does nothing while no row is current.
        If Not CurrentRow Is Nothing Then
            ' Lives in WorkItem.Parent, not in this work item, so the list is a sibling of this
            ' list's work item.
            Dim wit As aSpoolTestsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aSpoolTestsWorkWithWorkItem)("ValtatiaGeneric.aSpoolTestsFillBySpoolID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aSpoolTestsWorkWithWorkItem)("ValtatiaGeneric.aSpoolTestsFillBySpoolID")
            End If
            ' Each call refills the list through FillBySpoolID from whichever row is current now,
            ' so the list follows the selection.
            wit.Show(WorkItem.Workspaces("main"), "FillBySpoolID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aWelds ShowChildForm Functions"
    <LocalCommandHandler("aWelds")> _
    Public Sub ShowaWelds(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            ' Uses a separate id from the spool-test list, so both child lists can exist side by
            ' side in the parent.
            Dim wit As aWeldsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aWeldsWorkWithWorkItem)("ValtatiaGeneric.aWeldsFillBySpoolID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aWeldsWorkWithWorkItem)("ValtatiaGeneric.aWeldsFillBySpoolID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillBySpoolID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
''' <summary>
''' Work-with list controller for tests. Fill loads one test by TestID, and its two commands show
''' the current test's job tests or spool tests in the "main" workspace.
''' </summary>
Public Class aTestsWorkWithController
    Inherits WorkWithControllerBase(Of aTestsWorkItem, ValtatiaGeneric.aTestsDataSet)

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaTestsDataAdapter().Fill(dataSet, row("TestID"))
    End Sub

#Region "aJobTests ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aJobTests")> _
    Public Sub ShowaJobTests(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Does nothing while no row is current.
        If Not CurrentRow Is Nothing Then
            ' Searched for in WorkItem.Parent, so the list outlives a single command and sits
            ' beside this work item.
            Dim wit As aJobTestsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aJobTestsWorkWithWorkItem)("ValtatiaGeneric.aJobTestsFillByTestID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aJobTestsWorkWithWorkItem)("ValtatiaGeneric.aJobTestsFillByTestID")
            End If
            ' Refilled with FillByTestID from the row that is current at this call.
            wit.Show(WorkItem.Workspaces("main"), "FillByTestID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aSpoolTests ShowChildForm Functions"
    <LocalCommandHandler("aSpoolTests")> _
    Public Sub ShowaSpoolTests(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            ' The id ends in FillByTestID, unlike the FillBySpoolID id in
            ' aSpoolsWorkWithController, so the by-test and by-spool spool-test lists never share
            ' an id.
            Dim wit As aSpoolTestsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aSpoolTestsWorkWithWorkItem)("ValtatiaGeneric.aSpoolTestsFillByTestID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aSpoolTestsWorkWithWorkItem)("ValtatiaGeneric.aSpoolTestsFillByTestID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByTestID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace

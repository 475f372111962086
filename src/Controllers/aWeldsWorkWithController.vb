Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aWeldsWorkWithController
    Inherits WorkWithControllerBase(Of aWeldsWorkItem, ValtatiaGeneric.aWeldsDataSet)

    ''' <summary>
    ''' Fills the given data set with the weld whose key is the WeldID entry of row; a missing entry
    ''' throws from the dictionary indexer.
    ''' </summary>
    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaWeldsDataAdapter().Fill(dataSet, row("WeldID"))
    End Sub

#Region "aNDTRequest ShowChildForm Functions"
    ' The list is kept in the parent work item under a fixed id, so the command reuses one list
    ' and refills it for the current row.
    <LocalCommandHandler("aNDTRequest")> _
    Public Sub ShowaNDTRequest(ByVal sender As Object, ByVal e As System.EventArgs)
        ' With no current row the command does nothing, since there is no weld to fill the child
        ' list from.
        If Not CurrentRow Is Nothing Then
            Dim wit As aNDTRequestWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aNDTRequestWorkWithWorkItem)("ValtatiaGeneric.aNDTRequestFillByWeldID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aNDTRequestWorkWithWorkItem)("ValtatiaGeneric.aNDTRequestFillByWeldID")
            End If
            ' The list is shown in the "main" workspace of this work item and refilled through
            ' FillByWeldID from the current row, so a reused list follows the selection.
            wit.Show(WorkItem.Workspaces("main"), "FillByWeldID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aWeldEmployeeLink ShowChildForm Functions"
    ''' <summary>
    ''' Same lookup-or-create as ShowaNDTRequest but under its own id, so the NDT, employee-link and
    ''' test lists are kept apart in the parent work item.
    ''' </summary>
    <LocalCommandHandler("aWeldEmployeeLink")> _
    Public Sub ShowaWeldEmployeeLink(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            Dim wit As aWeldEmployeeLinkWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aWeldEmployeeLinkWorkWithWorkItem)("ValtatiaGeneric.aWeldEmployeeLinkFillByWeldID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aWeldEmployeeLinkWorkWithWorkItem)("ValtatiaGeneric.aWeldEmployeeLinkFillByWeldID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByWeldID", CurrentRow)
        End If
    End Sub
#End Region

#Region "aWeldTests ShowChildForm Functions"
    <LocalCommandHandler("aWeldTests")> _
    Public Sub ShowaWeldTests(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            ' The id string is the only link between calls, so it must stay unique and unchanged
            ' for the cached list to be found again.
            Dim wit As aWeldTestsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aWeldTestsWorkWithWorkItem)("ValtatiaGeneric.aWeldTestsFillByWeldID")
            If wit Is Nothing Then
                wit = WorkItem.Parent.Items.AddNew(Of aWeldTestsWorkWithWorkItem)("ValtatiaGeneric.aWeldTestsFillByWeldID")
            End If
            wit.Show(WorkItem.Workspaces("main"), "FillByWeldID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace

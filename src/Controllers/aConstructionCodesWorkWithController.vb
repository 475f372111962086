' Work-with controller for construction codes. Fill loads the dataset by the "ConstructionCodeID"
' entry of the key dictionary. The "aJobs" command opens the jobs work-with view for the selected
' row, reusing one child work item that is kept in the parent WorkItem under a fixed ID.
Option Strict Off
Option Explicit On

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Controllers
Imports NetAdvantage.UI.WinForms
Imports NetAdvantage.WorkItems

Namespace Controllers
Public Class aConstructionCodesWorkWithController
    Inherits WorkWithControllerBase(Of aConstructionCodesWorkItem, ValtatiaGeneric.aConstructionCodesDataSet)

    Public KeysRow As ValtatiaGeneric.aConstructionCodesDataSet.aConstructionCodesRow

    Public Overrides Sub Fill(ByVal dataSet As DataSet, ByVal row As System.Collections.Generic.IDictionary(Of String, Object))
        ValtatiaGeneric.DataAdapterFactory.GetaConstructionCodesDataAdapter().Fill(dataSet, row("ConstructionCodeID"))
    End Sub

#Region "aJobs ShowChildForm Functions"
    <LocalCommandHandler("aJobs")> _
    Public Sub ShowaJobs(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentRow Is Nothing Then
            ' Get returns Nothing on first use, so AddNew registers the child under the same ID
            ' and later commands reuse it; with no CurrentRow nothing happens.
            Dim contactUserLnkWorkWithWorkItem As aJobsWorkWithWorkItem = WorkItem.Parent.Items.Get(Of aJobsWorkWithWorkItem)("ValtatiaGeneric.aJobsFillByConstructionCodeID")
            If contactUserLnkWorkWithWorkItem Is Nothing Then
                contactUserLnkWorkWithWorkItem = WorkItem.Parent.Items.AddNew(Of aJobsWorkWithWorkItem)("ValtatiaGeneric.aJobsFillByConstructionCodeID")
            End If
            contactUserLnkWorkWithWorkItem.Show(WorkItem.Workspaces("main"), "FillByConstructionCodeID", CurrentRow)
        End If
    End Sub
#End Region

End Class
End Namespace
